' Lays out a salary or wage statement list report by filling named report objects, one employee
' per column, from DataSet tables in the output info. TitleEdit reads TitleTable first, writes the
' row captions and keeps each caption row in titleArray under its output row number. ColumnEdit
' and KyuyoSumColumnEdit then use titleArray to decide which OutputValueN fields exist, how to
' format them and how to align them, so TitleEdit must run before either of them. Each ColumnEdit
' call on a salary report adds the employee to four running total arrays, where slot 0 counts
' employees. KyuyoSumColumnEdit prints one of those arrays as a total column and then zeroes only
' that array, so the caller controls when each group total is taken.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与明細書/賃金明細書REPORTEDITクラス
''' </summary>
<ClassVersion("12.1.0")> Public Class NkyLayoutCommonEdit
    Inherits EditBase

    ''' <summary>
    ''' 給与明細書
    ''' </summary>
    Public Const REPORT_KYUYO As Integer = 0
    ''' <summary>
    ''' 賃金明細書
    ''' </summary>
    Public Const REPORT_CHINGIN As Integer = 1
    ''' <summary>
    ''' 最大タイトル数
    ''' </summary>
    Private Const MAX_TITLES As Integer = 70
    ''' <summary>
    ''' 給与明細書タイトル名を保持するテーブル
    ''' </summary>
    Private Const TABLENAME_TITLE As String = "TitleTable"
    ''' <summary>
    ''' 給与明細書印字データ
    ''' </summary>
    Private Const TABLENAME_DATA As String = "PrintDataTbl"
    ''' <summary>
    ''' 給与明細書(賃金)の一覧
    ''' </summary>
    Private Const TABLENAME_CHINGIN As String = "NkyKyuyoMeisai"
    ''' <summary>
    ''' FromTable (賃金で使用)
    ''' </summary>
    Private Const TABLE_FROMTABLE As String = "FromTable"
    ''' <summary>
    ''' M_NkyBasicInfoテーブル (賃金で使用)
    ''' </summary>
    Private Const TABLE_BASICINFO As String = "M_NkyBasicInfo"

    ''' <summary>
    ''' TitleTableの項目名（OutputRowNumber）
    ''' </summary>
    Private Const TCOL_OUTPUTROWNUMBER As String = "OutputRowNumber"

    ''' <summary>
    ''' TitleTableの項目名（TitleName）
    ''' </summary>
    Private Const TCOL_TITLENAME As String = "TitleName"

    ''' <summary>
    ''' TitleTableの項目名（出力項目区分）
    ''' </summary>
    Private Const TCOL_KOUMOKUKBN As String = "KoumokuKbn"

    ''' <summary>
    ''' TitleTableの項目名（出力項目ID）
    ''' </summary>
    Private Const TCOL_KOUMOKUID As String = "KoumokuID"

    ''' <summary>
    ''' TitleTableの項目名（特別処理区分）
    ''' </summary>
    Private Const TCOL_SPECIALSHORIKBN As String = "SpecialShoriKbn"

    ''' <summary>
    ''' TitleTableの項目名（項目名相対位置区分）
    ''' </summary>
    Private Const TCOL_NAMEPOSISIONKBN As String = "NamePosisionKbn"

    ''' <summary>
    ''' TitleTableの項目名（データ相対位置区分）
    ''' </summary>
    Private Const TCOL_DATAPOSISIONKBN As String = "DataPosisionKbn"

    ''' <summary>
    ''' TitleTableの項目名（網掛け区分）
    ''' </summary>
    Private Const TCOL_AMIKBN As String = "AmiKbn"

    ''' <summary>
    ''' TitleTableの項目名（プレビュー用）
    ''' </summary>
    Private Const TCOL_PREVIEWVALUE As String = "PreviewValue"

    ''' <summary>
    ''' 出力項目区分（勤怠系）
    ''' </summary>
    Private Const KOUMOKU_KINTAI As Integer = 1

    ''' <summary>
    ''' 出力項目区分（単価系）
    ''' </summary>
    Private Const KOUMOKU_TANKA As Integer = 2

    ''' <summary>
    ''' 出力項目区分（支給系）
    ''' </summary>
    Private Const KOUMOKU_SIKYU As Integer = 3

    ''' <summary>
    ''' 出力項目区分（控除系）
    ''' </summary>
    Private Const KOUMOKU_KOJYO As Integer = 4

    ''' <summary>
    ''' 出力項目区分（調整項目）
    ''' </summary>
    Private Const KOUMOKU_CYOSEI As Integer = 5

    ''' <summary>
    ''' 出力項目区分（有休系）
    ''' </summary>
    ''' <remarks>添付Ｈ24.03.23</remarks>
    Private Const KOUMOKU_YUKYU As Integer = 6

    ''' <summary>
    ''' 出力項目ID（不要人員）
    ''' </summary>
    Private Const KOUMOKUID_FUYONIN As Integer = 99

    ''' <summary>
    ''' 特別処理区分（有り）
    ''' </summary>
    Private Const SPECIAL_ON As Integer = 1

    ''' <summary>
    ''' 項目名相対位置区分（左）
    ''' </summary>
    Private Const NAMEPOS_LEFT As Integer = 0

    ''' <summary>
    ''' 項目名相対位置区分（真ん中）
    ''' </summary>
    Private Const NAMEPOS_MID As Integer = 1

    ''' <summary>
    ''' 項目名相対位置区分（右）
    ''' </summary>
    Private Const NAMEPOS_RIGHT As Integer = 2

    ''' <summary>
    ''' データ相対位置区分（左）
    ''' </summary>
    Private Const DATAPOS_LEFT As Integer = 0

    ''' <summary>
    ''' データ相対位置区分（右）
    ''' </summary>
    Private Const DATAPOS_RIGHT As Integer = 1

    ''' <summary>
    ''' データ相対位置区分（真ん中）
    ''' </summary>
    Private Const DATAPOS_MID As Integer = 2

    ''' <summary>
    ''' 網掛けなし
    ''' </summary>
    Private Const AMI_OFF As Integer = 0

    ''' <summary>
    ''' 網掛けあり
    ''' </summary>
    Private Const AMI_ON As Integer = 1

    ''' <summary>
    ''' 個人別出力形式（個人別一覧表）
    ''' </summary>
    Private Const OUTFMT_KOJIN As Integer = 1

    ''' <summary>
    ''' 個人別出力形式（会計用仕訳連動明細表）
    ''' </summary>
    Private Const OUTFMT_KAISHA As Integer = 2

    '添付 H24.09.09
    ''' <summary>
    ''' 支払通貨区分（THB）
    ''' </summary>
    Private Const SHIHARAI_TOU As Integer = 0

    ''' <summary>
    ''' 支払通貨区分（日本円）
    ''' </summary>
    Private Const SHIHARAI_YOKU As Integer = 1

    ''' <summary>
    ''' Dataテーブルの項目名（管理ID）
    ''' </summary>
    Public Const DCOL_KANRIID As String = "KanriID"

    ''' <summary>
    ''' Dataテーブルの項目名（月）
    ''' </summary>
    Public Const DCOL_TSUKI As String = "Tsuki"

    ''' <summary>
    ''' Dataテーブルの項目名（支給日）
    ''' </summary>
    Public Const DCOL_SHIKYUBI As String = "Shikyubi"

    ''' <summary>
    ''' Dataテーブルの項目名（部課コード）
    ''' </summary>
    Public Const DCOL_BUKACODE As String = "BukaCode"

    ''' <summary>
    ''' Dataテーブルの項目名（部課名）
    ''' </summary>
    Public Const DCOL_BUKANAME As String = "BukaName"


    ''' <summary>
    ''' Dataテーブルの項目名（役職名(キンタイン)）
    ''' </summary>
    Private Const DCOL_YAKUSHOKUNAME As String = "YakushokuName"


    ''' <summary>
    ''' Dataテーブルの項目名（事業所コード）
    ''' </summary>
    Public Const DCOL_JIGYOSHOCODE As String = "JigyoshoCode"

    ''' <summary>
    ''' Dataテーブルの項目名（事業所名）
    ''' </summary>
    Public Const DCOL_JIGYOSHONAME As String = "JigyoshoName"

    ''' <summary>
    ''' Dataテーブルの項目名（雇用区分ID）
    ''' </summary>
    Public Const DCOL_KOYOUKBNID As String = "KoyouKbnID"

    ''' <summary>
    ''' Dataテーブルの項目名（雇用区分名）
    ''' </summary>
    Public Const DCOL_KOYOUKBNNAME As String = "KoyouKbnName"

    ''' <summary>
    ''' Dataテーブルの項目名（社員コード）
    ''' </summary>
    Public Const DCOL_SHAINCODE As String = "ShainCode"

    ''' <summary>
    ''' Dataテーブルの項目名（社員名）
    ''' </summary>
    Public Const DCOL_SHAINNAME As String = "ShainName"

    ''' <summary>
    ''' 変数「PrintDataTbl」の項目名（OutputValue+列番号） <br/>
    ''' 例）「OutputValue15」 
    ''' </summary>
    Public Const DCOL_OUTPUTVALUE As String = "OutputValue"

    ''' <summary>
    ''' オブジェクト名（給与基本年月, BW)
    ''' </summary>
    Public Const OBJ_HEAD_TITLEYM_BW As String = "TitleYm"

    ''' <summary>
    ''' オブジェクト名（給与基本年月, Color)
    ''' </summary>
    Public Const OBJ_HEAD_TITLEYM_CL As String = "TitleYm-C"

    ''' <summary>
    ''' オブジェクト名（支給日, BW)
    ''' </summary>
    Public Const OBJ_HEAD_SHIKYUYMD_BW As String = "ShikyuYmd"

    ''' <summary>
    ''' オブジェクト名（支給日, Color)
    ''' </summary>
    Public Const OBJ_HEAD_SHIKYUYMD_CL As String = "ShikyuYmd-C"

    ''' <summary>
    ''' オブジェクト名（会社名）
    ''' </summary>
    Public Const OBJ_HEAD_KAISHAMEI As String = "Kaishamei"

    ''' <summary>
    ''' オブジェクト名（ページ, BW)
    ''' </summary>
    Public Const OBJ_HEAD_PAGE As String = "PageNo"

    ''' <summary>
    ''' オブジェクト名（ページ, Color)
    ''' </summary>
    Public Const OBJ_HEAD_PAGE_CL As String = "PageNo-C"

    ''' <summary>
    ''' オブジェクト名（事務所範囲From）
    ''' </summary>
    Public Const OBJ_HEAD_JIMUSHO_FROM As String = "Jimusho_From"

    ''' <summary>
    ''' オブジェクト名（事務所連設）
    ''' </summary>
    Public Const OBJ_HEAD_JIMUSHO_RENSETU As String = "Jimusho_Rensetu"

    ''' <summary>
    ''' オブジェクト名（事務所範囲To）
    ''' </summary>
    Public Const OBJ_HEAD_JIMUSHO_TO As String = "Jimusho_To"

    ''' <summary>
    ''' オブジェクト名（部課範囲From）
    ''' </summary>
    Public Const OBJ_HEAD_BUKA_FROM As String = "Buka_From"

    ''' <summary>
    ''' オブジェクト名（部課連設）
    ''' </summary>
    Public Const OBJ_HEAD_BUKA_RENSETU As String = "Buka_Rensetu"

    ''' <summary>
    ''' オブジェクト名（部課範囲To）
    ''' </summary>
    Public Const OBJ_HEAD_BUKA_TO As String = "Buka_To"

    ''' <summary>
    ''' オブジェクト名（社員範囲From）
    ''' </summary>
    Public Const OBJ_HEAD_SHAIN_FROM As String = "Shain_From"

    ''' <summary>
    ''' オブジェクト名（社員連設）
    ''' </summary>
    Public Const OBJ_HEAD_SHAIN_RENSETU As String = "Shain_Rensetu"

    ''' <summary>
    ''' オブジェクト名（社員範囲To）
    ''' </summary>
    Public Const OBJ_HEAD_SHAIN_TO As String = "Shain_To"

    'Add Start
    ''' <summary>
    ''' オブジェクト名（社員別選択)
    ''' </summary>
    Public Const OBJ_HEAD_SHAINKOBETUSENTAKU As String = "ShainKobetuSentaku"
    'Add End

    ''' <summary>
    ''' オブジェクト名（項目名(左)） BW<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_LEFT_BW, 1)
    ''' </summary>
    Public Const OBJ_TITLE_LEFT_BW As String = "TitleL-{0:00}"

    ''' <summary>
    ''' オブジェクト名（項目名(左)） Color<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_LEFT_CL, 1)
    ''' </summary>
    Public Const OBJ_TITLE_LEFT_CL As String = "TitleL-{0:00}-C"

    ''' <summary>
    ''' オブジェクト名（項目名(中央)） BW<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_MID_BW, 1)
    ''' </summary>
    Public Const OBJ_TITLE_MID_BW As String = "TitleM-{0:00}"

    ''' <summary>
    ''' オブジェクト名（項目名(中央)） Color<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_MID_CL, 1)
    ''' </summary>
    Public Const OBJ_TITLE_MID_CL As String = "TitleM-{0:00}-C"

    ''' <summary>
    ''' オブジェクト名（項目名(右)） BW<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_RIGHT_BW, 1)
    ''' </summary>
    Public Const OBJ_TITLE_RIGHT_BW As String = "TitleR-{0:00}"

    ''' <summary>
    ''' オブジェクト名（項目名(右)） Color<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_TITLE_RIGHT_CL, 1)
    ''' </summary>
    Public Const OBJ_TITLE_RIGHT_CL As String = "TitleR-{0:00}-C"

    ''' <summary>
    ''' オブジェクト名（網掛け）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_AMI_BW, 1)
    ''' </summary>
    Public Const OBJ_AMI_BW As String = "Ami-{0:00}"

    ''' <summary>
    ''' オブジェクト名（網掛け）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_AMI_CL, 1)
    ''' </summary>
    Public Const OBJ_AMI_CL As String = "Ami-{0:00}-C"

    ''' <summary>
    ''' オブジェクト名（事業所データ）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_JIMUSHO, 1)
    ''' </summary>
    Public Const OBJ_DATA_JIMUSHO As String = "Jimusho{0:00}"

    ''' <summary>
    ''' オブジェクト名（部課コード）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_BUKACODE, 1)
    ''' </summary>
    Public Const OBJ_DATA_BUKACODE As String = "BukaCode{0:00}"

    ''' <summary>
    ''' オブジェクト名（役職）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_YAKUSHOKU, 1)
    ''' </summary>
    Public Const OBJ_DATA_YAKUSHOKU As String = "Yakushoku{0:00}"

    ''' <summary>
    ''' オブジェクト名（役職）Small font<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_YAKUSHOKU_S, 1)
    ''' </summary>
    Public Const OBJ_DATA_YAKUSHOKU_S As String = "Yakushoku{0:00}-1"

    ''' <summary>
    ''' オブジェクト名（役職）Medium font<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_YAKUSHOKU_M, 1)
    ''' </summary>
    Public Const OBJ_DATA_YAKUSHOKU_M As String = "Yakushoku{0:00}-2"

    ''' <summary>
    ''' オブジェクト名（雇用区分）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_KOYOUKBN, 1)
    ''' </summary>
    Public Const OBJ_DATA_KOYOUKBN As String = "KoyouKbn{0:00}"

    ''' <summary>
    ''' オブジェクト名（社員コード）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHAINCODE, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHAINCODE As String = "ShainCode{0:00}"

    ''' <summary>
    ''' オブジェクト名（社員名）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHAINMEI, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHAINMEI As String = "ShainMei{0:00}"

    ''' <summary>
    ''' オブジェクト名（社員名）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHAINMEI_S, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHAINMEI_S As String = "ShainMei_S{0:00}"

    ''' <summary>
    ''' オブジェクト名（社員名）5Pスペース<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHAINMEI5P, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHAINMEI5P As String = "ShainMei5P_{0:00}"

    ''' <summary>
    ''' オブジェクト名（支給月）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHIKYUMONTH, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHIKYUMONTH As String = "ShikyuMonth-{0:00}"

    ''' <summary>
    ''' オブジェクト名（支給日月）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_SHIKYUBIMONTH, 1)
    ''' </summary>
    Public Const OBJ_DATA_SHIKYUBIMONTH As String = "ShikyuBiMonth{0:00}"

    ''' <summary>
    ''' オブジェクト名（金額）<br/>
    ''' 使用時に文字列整形して利用すること<br/>
    ''' 例）String.Format(OBJ_DATA_KINGAKU, 1, 1)
    ''' </summary>
    Public Const OBJ_DATA_KINGAKU As String = "Kingaku{0:00}-{1:00}"

    ''' <summary>総合計</summary>
    Public Const SUM_ALL As Integer = 0
    ''' <summary>事業所計</summary>
    Public Const SUM_JIGYOSHO As Integer = 1
    ''' <summary>部課計</summary>
    Public Const SUM_BUKA As Integer = 2
    ''' <summary>雇用区分計</summary>
    Public Const SUM_KOYOU As Integer = 3
    ''' <summary>部課別雇用区分計</summary>
    Public Const SUM_BUKA_KOYOU As Integer = 4

    ''' <summary>
    ''' ラベル名称（すべて）
    ''' </summary>
    Private Const LBL_SUBETE As String = "すべて"
    ''' <summary>
    ''' ラベル名称（～）
    ''' </summary>
    Private Const LBL_RENSETU As String = "～"
    ''' <summary>
    ''' ラベル名称（社員個別選択あり）
    ''' </summary>
    Private Const LBL_SHAINKOBETU As String = "社員個別選択あり"
    ''' <summary>
    ''' ラベル名称（総合計）
    ''' </summary>
    Private Const LBL_ALL As String = "＊総合計＊"
    ''' <summary>
    ''' ラベル名称（事業所計）
    ''' </summary>
    Private Const LBL_JIGYOSHO As String = "＊事業所計＊"
    ''' <summary>
    ''' ラベル名称（部課計）
    ''' </summary>
    Private Const LBL_BUKA As String = "＊部課計＊"
    ''' <summary>
    ''' ラベル名称（雇用区分計）
    ''' </summary>
    Private Const LBL_KOYOU As String = "＊雇用区分計＊"
    ''' <summary>
    ''' ラベル名称（社員数）
    ''' </summary>
    Private Const LBL_SHAINSU As String = "社員数"
    ''' <summary>
    ''' ラベル名称（人)
    ''' </summary>
    Private Const LBL_NIN As String = "人"
    ''' <summary>
    ''' ラベル名称最初括弧（）
    ''' </summary>
    Private Const STARTKO As String = "（"
    ''' <summary>
    ''' ラベル名称終わり括弧（）
    ''' </summary>
    Private Const ENDKO As String = "）"

    ''' <summary>
    ''' ラベル名称（月）
    ''' </summary>
    Private Const LBL_MONTH As String = "月"

    ''' <summary>
    ''' ラベル名称（日）
    ''' </summary>
    Private Const LBL_DAY As String = "日"

    ''' <summary>
    ''' 給与/賃金区分
    ''' </summary>
    Private reportKubun As Integer

    ''' <summary>
    ''' タイトル名
    ''' </summary>
    Private titleArray(MAX_TITLES + 1) As DataRow

    ''' <summary>
    ''' 合計配列（個人と逆）
    ''' </summary>
    Private sumArray(MAX_TITLES + 1) As Decimal

    ''' <summary>
    ''' 部課別雇用区分計
    ''' </summary>
    Private sumKoyouArray(MAX_TITLES + 1) As Decimal

    ''' <summary>
    ''' 部課計
    ''' </summary>
    Private sumBukaArray(MAX_TITLES + 1) As Decimal

    ''' <summary>
    ''' 事業所計
    ''' </summary>
    Private sumJigyoshoArray(MAX_TITLES + 1) As Decimal

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Every instance starts with no caption rows and all four totals and employee counts at
        ' zero, so totals never carry over from another report instance.
        Array.Clear(titleArray, 0, titleArray.Length)
        Array.Clear(sumArray, 0, sumArray.Length)
        Array.Clear(sumKoyouArray, 0, sumKoyouArray.Length)
        Array.Clear(sumBukaArray, 0, sumBukaArray.Length)
        Array.Clear(sumJigyoshoArray, 0, sumJigyoshoArray.Length)
    End Sub

    ''' <summary>
    ''' 先頭出力編集
    ''' </summary>
    ''' <param name="Report">帳票基底クラス</param>
    ''' <param name="info">データ基底クラス</param>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        '今回は出力タイプがドキュメント時にCLEARを行いたいので、処理を抑止する（サーバー処理前にデータのクリアを行うため）
    End Sub


#Region "集計行出力(Private)"
    ''' <summary>
    ''' 集計列編集
    ''' </summary>
    ''' <remarks>集計行の集計列を編集する</remarks>
    Public Sub KyuyoSumColumnEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem, ByVal col As Integer, ByVal sumKbn As Integer, ByVal title As String)

        '集計区分によって合計配列を分ける
        Dim sumTmpArray() As Decimal

        ' Each total kind writes its own label into the office object and the employee count (slot
        ' 0 of its array) into the employee-code object. Then sumTmpArray is pointed at that same
        ' array so that the loop below and the final clear work on it.
        If sumKbn = NkyLayoutCommonEdit.SUM_JIGYOSHO Then
            Report.Text(String.Format(OBJ_DATA_JIMUSHO, col), LBL_JIGYOSHO)
            Report.Text(String.Format(OBJ_DATA_KOYOUKBN, col), LBL_SHAINSU)
            ' Format with "####" turns a count of 12 into "12", giving "12人". A count of 0 formats
            ' to an empty string, so only "人" is shown.
            Report.Text(String.Format(OBJ_DATA_SHAINCODE, col), Format(NullReplace.NDec(sumJigyoshoArray(0)), "####") & LBL_NIN)
            Report.Text(String.Format(OBJ_DATA_SHAINMEI_S, col), title)
            sumTmpArray = sumJigyoshoArray
        ElseIf sumKbn = NkyLayoutCommonEdit.SUM_BUKA Then
            Report.Text(String.Format(OBJ_DATA_JIMUSHO, col), LBL_BUKA)
            Report.Text(String.Format(OBJ_DATA_KOYOUKBN, col), LBL_SHAINSU)
            Report.Text(String.Format(OBJ_DATA_SHAINCODE, col), Format(NullReplace.NDec(sumBukaArray(0)), "####") & LBL_NIN)
            Report.Text(String.Format(OBJ_DATA_SHAINMEI_S, col), title)
            sumTmpArray = sumBukaArray
        ElseIf sumKbn = NkyLayoutCommonEdit.SUM_KOYOU Then
            Report.Text(String.Format(OBJ_DATA_JIMUSHO, col), LBL_KOYOU)
            Report.Text(String.Format(OBJ_DATA_KOYOUKBN, col), LBL_SHAINSU)
            Report.Text(String.Format(OBJ_DATA_SHAINCODE, col), Format(NullReplace.NDec(sumKoyouArray(0)), "####") & LBL_NIN)
            ' The employee-group total writes its caption into the normal-size name object, while
            ' the office and section totals use the small-font name object. The grand total writes
            ' no caption.
            Report.Text(String.Format(OBJ_DATA_SHAINMEI, col), title)
            sumTmpArray = sumKoyouArray
        ElseIf sumKbn = NkyLayoutCommonEdit.SUM_ALL Then
            Report.Text(String.Format(OBJ_DATA_JIMUSHO, col), LBL_ALL)
            Report.Text(String.Format(OBJ_DATA_KOYOUKBN, col), LBL_SHAINSU)
            Report.Text(String.Format(OBJ_DATA_SHAINCODE, col), Format(NullReplace.NDec(sumArray(0)), "####") & LBL_NIN)
            sumTmpArray = sumArray
        Else
            ' Any other sumKbn, including SUM_BUKA_KOYOU, returns here without writing anything
            ' and without clearing any array.
            Exit Sub
        End If

        ' Only slots that TitleEdit filled are printed, and a zero total is skipped so its cell
        ' stays blank, matching how ColumnEdit skips zero values.
        For dataOfs As Integer = 1 To MAX_TITLES
            If Not titleArray(dataOfs) Is Nothing Then
                Dim koumokuKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_KOUMOKUKBN))
                Dim sumValue As Decimal = sumTmpArray(dataOfs)
                If koumokuKbn > 0 AndAlso sumValue <> 0 Then
                    If koumokuKbn = KOUMOKU_KINTAI OrElse koumokuKbn = KOUMOKU_TANKA OrElse koumokuKbn = KOUMOKU_YUKYU Then
                        Dim specialShoriKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_SPECIALSHORIKBN))
                        ' For attendance, unit-price and paid-leave items the stored total is the
                        ' raw number. When special processing is on, it is a minute count that is
                        ' turned into hours and minutes only now, after summing. For example, 150
                        ' becomes "2.30".
                        Dim dataValue As String = CStr(sumValue)
                        If specialShoriKbn = SPECIAL_ON Then

                            ' 特殊処理　添付（H23.12.09）
                            dataValue = ConvertSpecialKbnValue(CStr(sumValue))
                        End If
                        ' The "###0.00#" format always shows at least two decimals and up to
                        ' three. For example, "2.30" prints as "2.30" and 1.125 prints as "1.125".
                        Report.Text(GetKingakuObjName(dataOfs, col), Format(NullReplace.NDec(dataValue), "###0.00#"))
                    Else
                        ' All other item kinds are shown as amounts with thousands grouping, so
                        ' 1234567 prints as "1,234,567".
                        Report.Text(GetKingakuObjName(dataOfs, col), Format(sumValue, "##,###,###"))
                    End If
                    ' Data position 0 means left and 1 means right. Any other value, including 2,
                    ' is centred. This order differs from the caption position codes, where 1
                    ' means middle.
                    Dim dataPosKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_DATAPOSISIONKBN))
                    If dataPosKbn = DATAPOS_LEFT Then
                        Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Left)
                    ElseIf dataPosKbn = DATAPOS_RIGHT Then
                        Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Right)
                    Else
                        Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Center)
                    End If
                End If
            End If
        Next dataOfs
        ' Because sumTmpArray refers to the field array, this zeroes that total and its employee
        ' count in place. The other three arrays keep accumulating, so a section total can be
        ' cleared while the office and grand totals keep counting.
        Array.Clear(sumTmpArray, 0, sumTmpArray.Length)
    End Sub
#End Region

    ''' <summary>
    ''' 給与明細書帳票用の項目を編集する
    ''' </summary>
    ''' <param name="Report">帳票基底クラス</param>
    ''' <param name="info">データ基底クラス</param>
    ''' <param name="titleYm">表題にて出力されるタイトル年月</param>
    ''' <param name="shikyuYmd">表題にて出力される支給日</param>
    ''' <param name="kaishaMei">表題にて出力される会社名</param>
    ''' <param name="page">表題にて出力されるページ値</param>
    Public Sub KyuyoHeaderEdit( _
            ByVal Report As EngineBase, _
            ByVal info As OutputInfoItem, _
            ByVal titleYm As String, _
            ByVal shikyuYmd As String, _
            ByVal kaishaMei As String, _
            ByVal page As String)

        ' CType throws InvalidCastException if info.Customize is not an
        ' NkyKyuyoListOutputCustomInfo.
        Dim customizeInfo As NkyKyuyoListOutputCustomInfo = CType(info.Customize, NkyKyuyoListOutputCustomInfo)

        ' タイトル年月を設定する
        If ReportCommonInfo.Instance.Color Then
            ' Only the colour or only the black-and-white set of header objects is written, chosen
            ' by the shared colour setting. The unused set is left as the layout has it.
            Report.Text(OBJ_HEAD_TITLEYM_CL, titleYm)
            Report.Text(OBJ_HEAD_SHIKYUYMD_CL, shikyuYmd)
            Report.Text(OBJ_HEAD_PAGE_CL, page)
        Else
            Report.Text(OBJ_HEAD_TITLEYM_BW, titleYm)
            Report.Text(OBJ_HEAD_SHIKYUYMD_BW, shikyuYmd)
            Report.Text(OBJ_HEAD_PAGE, page)
        End If

        ' 会社名設定
        Report.Text(OBJ_HEAD_KAISHAMEI, kaishaMei)

        ' 事務所範囲
        If String.Empty.Equals(customizeInfo.JigyoshoFrom) AndAlso _
            String.Empty.Equals(customizeInfo.JigyoshoTo) Then
            ' すべて
            Report.Text(OBJ_HEAD_JIMUSHO_FROM, LBL_SUBETE)
            ' The range shows "すべて" only when both ends are exactly empty strings.
            ' String.Empty.Equals(Nothing) is False, so a Nothing end falls to the range branch.
            ' In the "all" case the To object is not written and the "～" connector is hidden.
            Report.Visible(OBJ_HEAD_JIMUSHO_RENSETU, False)
        Else
            ' 指定範囲
            Report.Text(OBJ_HEAD_JIMUSHO_FROM, NullReplace.NStr(customizeInfo.JigyoshoFrom).TrimEnd)
            ' TrimEnd removes trailing padding from the stored codes before printing.
            Report.Text(OBJ_HEAD_JIMUSHO_TO, NullReplace.NStr(customizeInfo.JigyoshoTo).TrimEnd)
            Report.Text(OBJ_HEAD_JIMUSHO_RENSETU, "～")
        End If

        ' 部課範囲
        If String.Empty.Equals(customizeInfo.BukaCodeFrom) AndAlso _
            String.Empty.Equals(customizeInfo.BukaCodeTo) Then
            ' すべて
            Report.Text(OBJ_HEAD_BUKA_FROM, LBL_SUBETE)
            ' The section range follows the same rule as the office range: both ends empty means
            ' "all" and a hidden connector.
            Report.Visible(OBJ_HEAD_BUKA_RENSETU, False)
        Else
            ' 指定範囲
            Report.Text(OBJ_HEAD_BUKA_FROM, NullReplace.NStr(customizeInfo.BukaCodeFrom).TrimEnd)
            Report.Text(OBJ_HEAD_BUKA_TO, NullReplace.NStr(customizeInfo.BukaCodeTo).TrimEnd)
            Report.Text(OBJ_HEAD_BUKA_RENSETU, "～")
        End If

        ' 社員範囲
        If String.Empty.Equals(customizeInfo.ShainFrom) AndAlso _
            String.Empty.Equals(customizeInfo.ShainTo) Then
            ' すべて
            Report.Text(OBJ_HEAD_SHAIN_FROM, LBL_SUBETE)
            ' The employee range follows the same rule: both ends empty means "all" and a hidden
            ' connector.
            Report.Visible(OBJ_HEAD_SHAIN_RENSETU, False)
        Else
            ' 指定範囲
            Report.Text(OBJ_HEAD_SHAIN_FROM, NullReplace.NStr(customizeInfo.ShainFrom).TrimEnd)
            Report.Text(OBJ_HEAD_SHAIN_TO, NullReplace.NStr(customizeInfo.ShainTo).TrimEnd)
            Report.Text(OBJ_HEAD_SHAIN_RENSETU, "～")
        End If

        'Add Start
        ' 社員別選択フラグ
        If (customizeInfo.SelectList IsNot Nothing) Then
            ' Any SelectList that is not Nothing shows the individual-selection label, even if the
            ' list is empty. Otherwise the label object is hidden.
            Report.Text(OBJ_HEAD_SHAINKOBETUSENTAKU, LBL_SHAINKOBETU)
        Else
            Report.Visible(OBJ_HEAD_SHAINKOBETUSENTAKU, False)
        End If
        'Add End

    End Sub

    ''' <summary>
    ''' プレビューを編集する
    ''' </summary>
    ''' <param name="Report">帳票基底クラス</param>
    ''' <param name="info">データ基底クラス</param>
    Public Sub PreviewColumnEdit( _
        ByVal Report As EngineBase, _
        ByVal info As OutputInfoItem)
        ' The preview reads TitleTable directly rather than titleArray, so it does not depend on
        ' TitleEdit having run. It writes only into column 1.
        Dim table As DataTable = info.Data.Tables(TABLENAME_TITLE)

        Dim rowNumber As Integer
        Dim previewValue As String
        Dim dataPosKbn As Integer

        For rowIdx As Integer = 0 To table.Rows.Count - 1

            ' The output row number picks the amount object. For example, row number 5 writes to
            ' "Kingaku05-01". Rows with an empty PreviewValue leave their cell untouched.
            rowNumber = NullReplace.NInt(table.Rows(rowIdx)(TCOL_OUTPUTROWNUMBER))
            previewValue = NullReplace.NStr(table.Rows(rowIdx)(TCOL_PREVIEWVALUE))
            If previewValue <> String.Empty Then
                Report.Text(GetKingakuObjName(rowNumber, 1), previewValue)

                ' Alignment uses the same data position codes as the real columns: 0 is left, 1 is
                ' right and anything else is centred.
                dataPosKbn = NullReplace.NInt(table.Rows(rowIdx)(TCOL_DATAPOSISIONKBN))
                If dataPosKbn = DATAPOS_LEFT Then
                    Report.TextHAlign(GetKingakuObjName(rowNumber, 1), HAlign.Left)
                ElseIf dataPosKbn = DATAPOS_RIGHT Then
                    Report.TextHAlign(GetKingakuObjName(rowNumber, 1), HAlign.Right)
                Else
                    Report.TextHAlign(GetKingakuObjName(rowNumber, 1), HAlign.Center)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' 給与明細書帳票用のタイトル行を編集する
    ''' </summary>
    ''' <param name="Report">帳票基底クラス</param>
    ''' <param name="info">データ基底クラス</param>
    Public Sub TitleEdit( _
        ByVal Report As EngineBase, _
        ByVal info As OutputInfoItem)

        ' オブジェクト名の確定
        Dim objTitleLeft As String = OBJ_TITLE_LEFT_BW
        ' Each template takes the row number as two digits. For example, row 3 in colour mode with
        ' a left caption becomes "TitleL-03-C".
        Dim objTitleMid As String = OBJ_TITLE_MID_BW
        Dim objTitleRight As String = OBJ_TITLE_RIGHT_BW
        Dim objAmi As String = OBJ_AMI_BW
        If ReportCommonInfo.Instance.Color Then
            objTitleLeft = OBJ_TITLE_LEFT_CL
            objTitleMid = OBJ_TITLE_MID_CL
            objTitleRight = OBJ_TITLE_RIGHT_CL
            objAmi = OBJ_AMI_CL
        End If

        ' タイトル行の編集
        Dim table As DataTable = info.Data.Tables(TABLENAME_TITLE)

        ' After the first For loop ends, rowIdx equals table.Rows.Count, and the second loop
        ' relies on that value.
        Dim rowIdx As Integer
        Dim amircd As Integer
        Dim rownum As Integer
        Dim namePos As Integer
        Dim objName As String
        Dim koumokuKbn As Integer

        For rowIdx = 0 To table.Rows.Count - 1
            rownum = NullReplace.NInt(table.Rows(rowIdx)(TCOL_OUTPUTROWNUMBER))
            ' Rows with an output row number of 0 or less are ignored. Row numbers above
            ' MAX_TITLES + 1 would fall outside titleArray and throw. Slots are only overwritten,
            ' never cleared here, so a row stored by an earlier call stays unless the same number
            ' appears again.
            If rownum > 0 Then
                ' 給与(賃金)明細表（タイトル） Arrayに格納
                titleArray(rownum) = table.Rows(rowIdx)

                ' 項目名の相対位置（いくつかのオブジェクトの候補があるため）
                namePos = NullReplace.NInt(table.Rows(rowIdx)(TCOL_NAMEPOSISIONKBN))
                ' Caption position 0 uses the left object, 1 uses the middle object, and any other
                ' value uses the right object. Each position is a separate layout object per row.
                If namePos = NAMEPOS_LEFT Then
                    objName = String.Format(objTitleLeft, rownum)
                ElseIf namePos = NAMEPOS_MID Then
                    objName = String.Format(objTitleMid, rownum)
                Else
                    objName = String.Format(objTitleRight, rownum)
                End If

                ' タイトル設定
                Report.Text(objName, NullReplace.NStr(table.Rows(rowIdx)(TCOL_TITLENAME)))

                ' 項目が勤怠系の場合、タイトルの位置を左寄せにする
                koumokuKbn = NullReplace.NInt(table.Rows(rowIdx)(TCOL_KOUMOKUKBN))
                ' Attendance, unit-price and paid-leave captions are forced to the left. All other
                ' item kinds keep the alignment the layout gives them.
                If koumokuKbn = KOUMOKU_KINTAI OrElse koumokuKbn = KOUMOKU_TANKA OrElse koumokuKbn = KOUMOKU_YUKYU Then
                    Report.TextHAlign(objName, HAlign.Left)
                End If

                ' 網掛け区分によって、網掛けを決定する
                amircd = NullReplace.NInt(table.Rows(rowIdx)(TCOL_AMIKBN))
                ' Shading is switched explicitly both on and off for every stored row, so a
                ' setting left over in the layout is always overwritten.
                If amircd = AMI_ON Then
                    Report.Visible(String.Format(objAmi, rownum), True)
                Else
                    Report.Visible(String.Format(objAmi, rownum), False)
                End If

            End If
        Next rowIdx

        ' The loop continues from the row count plus one, so shading objects above the number of
        ' title rows are hidden. For example, with 40 title rows, numbers 41 to 70 are hidden and
        ' numbers up to 40 keep what the first loop set.
        For rowIdx = rowIdx + 1 To MAX_TITLES
            ' 対象外の番号の場合、網掛けをクリアする
            ' （中途半端に網掛けありがセットされている場合がある）
            Report.Visible(String.Format(objAmi, rowIdx), False)
        Next rowIdx

    End Sub

    ''' <summary>
    ''' 給与明細書帳票用の１行分の出力データの編集を行う
    ''' </summary>
    ''' <param name="Report">帳票基底クラス</param>
    ''' <param name="info">データ基底クラス</param>
    ''' <param name="ofs">今回出力しているデータのオフセット(現在の行の０からの値)</param>
    ''' <param name="col">編集するための列番号</param>
    ''' <param name="totalOnly">合計処理中はTrueになります</param>
    ''' <param name="reportKbn">帳票区分（給与明細書または賃金明細書）</param>
    ''' <remarks>Editクラスは編集を行う列番号と全体の値を出力します
    ''' が、出力完了（１行分）の通知はありません。
    ''' 値に空白値などを返して行の情報を通知してください</remarks>
    Public Function ColumnEdit( _
            ByVal Report As EngineBase, _
            ByVal info As OutputInfoItem, _
            ByVal ofs As Integer, _
            ByVal col As Integer, _
            ByVal totalOnly As Boolean, _
            ByVal reportKbn As Integer) As Integer
        ' The report kind is stored for AddSumArray and AddSumArrayShain. The function returns 0
        ' for a salary report and the printed month for a wage report.
        reportKubun = reportKbn
        Dim row As DataRow = Nothing
        Dim edit As String
        Dim grossEdit As String = Nothing
        Dim tsuki As Integer = 0

        'ローカルデータ (賃金で使用)
        Dim Syortaipe As Integer
        Dim shiharaikbn As Integer
        Dim jigyoshoCode As Integer
        Dim shikyubi As DateTime
        Dim shiharaiYMD As String
        Dim tsuki2 As String


        '###################ADD !【添付】 項目調整システム H24.03.23
        If reportKubun = REPORT_KYUYO Then
            '給与

            ' データの取得
            ' （無いということは無いと思うが）
            row = info.Data.Tables(TABLENAME_DATA).Rows(ofs)
            ' 出力が合計行出ない場合、基本情報系を出力する
            If Not totalOnly Then
                ' 事業所(CODE)
                Report.Text(String.Format(OBJ_DATA_JIMUSHO, col), NullReplace.NStr(row(DCOL_JIGYOSHOCODE)))

                ' 部課(CODE)
                Report.Text(String.Format(OBJ_DATA_BUKACODE, col), NullReplace.NStr(row(DCOL_BUKACODE)))

                ' 雇用区分
                Report.Text(String.Format(OBJ_DATA_KOYOUKBN, col), NullReplace.NStr(row(DCOL_KOYOUKBNNAME)))
                ' 社員CD
                Report.Text(String.Format(OBJ_DATA_SHAINCODE, col), NullReplace.NStr(row(DCOL_SHAINCODE)))

                ' 社員名(漢字の場合は、7文字以上であれば5Pスペース分とする。)
                If NkyEditUtil.LenB(NullReplace.NStr(row(DCOL_SHAINNAME))) <= 14 Then
                    ' Names whose LenB is at most 14 go to the normal name object and longer names
                    ' go to the 5P object. Only one of the two objects is written per column.
                    Report.Text(String.Format(OBJ_DATA_SHAINMEI, col), NullReplace.NStr(row(DCOL_SHAINNAME)))
                Else

                    Report.Text(String.Format(OBJ_DATA_SHAINMEI5P, col), NullReplace.NStr(row(DCOL_SHAINNAME)))

                End If

                ' The thresholds depend on how many caption rows exist: with 58 or fewer the
                ' limits are 10 and 14, otherwise 12 and 16. For example, a title with LenB 12
                ' goes to the medium object when there are 50 captions and to the normal object
                ' when there are 60.
                If info.Data.Tables(TABLENAME_TITLE).Rows.Count <= 58 Then
                    If NkyEditUtil.LenB(NullReplace.NStr(row(DCOL_YAKUSHOKUNAME))) <= 10 Then
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    ElseIf NkyEditUtil.LenB(NullReplace.NStr(row(DCOL_YAKUSHOKUNAME))) <= 14 Then
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU_M, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    Else
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU_S, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    End If
                Else
                    If NkyEditUtil.LenB(NullReplace.NStr(row(DCOL_YAKUSHOKUNAME))) <= 12 Then
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    ElseIf NkyEditUtil.LenB(NullReplace.NStr(row(DCOL_YAKUSHOKUNAME))) <= 16 Then
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU_M, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    Else
                        Report.Text(String.Format(OBJ_DATA_YAKUSHOKU_S, col), NullReplace.NStr(row(DCOL_YAKUSHOKUNAME)))
                    End If
                End If
            End If
            '###################ADD）項目調整システム H24.03.23

        Else
            ' 賃金 編集情報取得
            row = info.Data.Tables(TABLENAME_CHINGIN & "0").Rows(ofs)

            '添付　H24.09.09
            Syortaipe = NullReplace.NInt(info.Data.Tables(TABLE_FROMTABLE).Rows(0).Item("ActionKbn"))
            ' Both values come from row 0 of their tables, so FromTable and M_NkyBasicInfo must
            ' each hold at least one row.
            shiharaikbn = NullReplace.NInt(info.Data.Tables(TABLE_BASICINFO).Rows(0).Item("KyuyoShiharaiKbn"))

            '基本情報の取得
            tsuki = NullReplace.NInt(row(DCOL_TSUKI))
            jigyoshoCode = NullReplace.NInt(row(DCOL_JIGYOSHOCODE))
            ' DateTime.Parse uses the current culture and throws FormatException if the pay date
            ' text cannot be parsed.
            shikyubi = DateTime.Parse(NullReplace.NStr(row(DCOL_SHIKYUBI)))

            ' A pay date in month 4 on day 25 becomes "4月25日".
            shiharaiYMD = NullReplace.NStr(shikyubi.Month) & LBL_MONTH & NullReplace.NStr(shikyubi.Day) & LBL_DAY

            ' 賃金の場合、支払区分が翌月払いならば、月は1ヶ月前にする。('9023) 添付
            If shiharaikbn = SHIHARAI_YOKU Then
                ' With next-month payment the month shown is one earlier, wrapping January back to
                ' December. For example, month 1 becomes 0 and then 12.
                tsuki = tsuki - 1
                If tsuki < 1 Then tsuki = 12
            End If
            tsuki2 = CStr(tsuki) & LBL_MONTH

            ' 出力フォーマット区分が会計用仕訳連動明細表ならば、人数を月に付加する。
            If Syortaipe = OUTFMT_KAISHA AndAlso jigyoshoCode > 0 Then
                ' In the accounting-journal format, the office code value is passed to NinzuFormat
                ' as a count. For example, 5 gives "4月（   5人）".
                tsuki2 = tsuki2 & NinzuFormat(NullReplace.NDec(jigyoshoCode), True)
            End If

            ' 支給月/支給日の出力
            Report.Text(String.Format(OBJ_DATA_SHIKYUMONTH, col), tsuki2)
            Report.Text(String.Format(OBJ_DATA_SHIKYUBIMONTH, col), shiharaiYMD)

        End If

        ' 項目数値の出力
        ' （まずは１項目ずつ取得しながら、合計行をカウントアップする）
        Call AddSumArrayShain()

        ' The employee count was already added once before this loop, whether or not totalOnly is
        ' set. The loop then visits caption slots 1 to MAX_TITLES and reads the matching data
        ' column.
        For dataOfs As Integer = 1 To MAX_TITLES
            If Not titleArray(dataOfs) Is Nothing Then
                Dim koumokuKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_KOUMOKUKBN))
                ' Slot 15 reads column "OutputValue15". A missing column makes the DataRow indexer
                ' throw ArgumentException.
                Dim value As String = NullReplace.NStr(row(DCOL_OUTPUTVALUE & CStr(dataOfs)))
                ' なんらかの値が設定されている場合のみ、データとしての出力を行う
                If koumokuKbn > 0 AndAlso IsPrintableData(value) Then
                    ' Each kind returns display text and, through grossEdit, the raw value to
                    ' total. Supply, deduction, adjustment and any other positive kinds fall to
                    ' OtherEdit.
                    If koumokuKbn = KOUMOKU_KINTAI Then
                        ' 勤怠系項目の場合、時単位項目への対応を行う
                        edit = KintaiEdit(value, dataOfs, grossEdit)
                    ElseIf koumokuKbn = KOUMOKU_TANKA Then
                        ' 単価系項目の場合、0の場合等の対応を行う
                        edit = TankaEdit(value, dataOfs, grossEdit)
                    ElseIf koumokuKbn = KOUMOKU_YUKYU Then
                        '###################ADD 添付 項目調整システム H24.03.23
                        ' 有休取得時間系項目の場合、時単位項目への対応を行う
                        edit = YukyuEdit(value, dataOfs, grossEdit)
                    Else
                        ' それ以外の項目は普通に出力
                        edit = OtherEdit(value, dataOfs, grossEdit)
                    End If
                    ' 出力が合計行出ない場合、項目を出力する
                    If Not totalOnly Then
                        ' With totalOnly set, nothing is printed for the item, but AddSumArray
                        ' below still adds its raw value to the totals.
                        Report.Text(GetKingakuObjName(dataOfs, col), edit)
                        ' 相対位置によって、出力データ設定方法を決定する
                        Dim dataPosKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_DATAPOSISIONKBN))
                        If dataPosKbn = DATAPOS_LEFT Then
                            Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Left)
                        ElseIf dataPosKbn = DATAPOS_RIGHT Then
                            Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Right)
                        Else
                            Report.TextHAlign(GetKingakuObjName(dataOfs, col), HAlign.Center)
                        End If
                    End If

                    ' 各合計値配列の編集ロジックを行い、合計配列に値を設定する
                    Call AddSumArray(grossEdit, dataOfs)
                End If
            End If
        Next dataOfs
        ' The caller receives the month: 0 on salary reports, and on wage reports the month after
        ' any next-month shift.
        Return tsuki

    End Function

    ''' <summary>
    ''' 給与(賃金)明細表への出力対象である値を判断します（区分値、数値）
    ''' </summary>
    ''' <param name="value">出力したい値（文字列として）</param>
    ''' <returns>True:出力対象、False:出力対象外</returns>
    Private Function IsPrintableData(ByVal value As String) As Boolean
        ' Blank values are never printed.
        If value.Length < 1 Then
            ' 空白ならば出力しない
            Return False
        End If
        Dim dVal As Double

        ' NumberStyles.Any with no provider parses using the current culture. Values such as "0"
        ' or "0.00" are suppressed. Text that does not parse as a number, such as "90/回", is
        ' always printed.
        If Double.TryParse(value, System.Globalization.NumberStyles.Any, Nothing, dVal) = True Then
            ' 数値変換できた場合、数値が０ならば出力しない
            If dVal = 0 Then
                ' Zero is treated as "no data" so the cell stays empty and nothing is added to the
                ' totals.
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' 勤怠系項目の編集を行います
    ''' </summary>
    ''' <param name="value">編集対象である値</param>
    ''' <param name="dataOfs">編集対象である項目から判断した、データ出力行オフセット値</param>
    ''' <param name="grossValue">編集の過程である値（出力はされない。合計処理用）</param>
    ''' <returns>編集された値</returns>
    Private Function KintaiEdit(ByVal value As String, ByVal dataOfs As Integer, ByRef grossValue As String) As String
        grossValue = "0"
        Dim specialShoriKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_SPECIALSHORIKBN))

        ' 指定された項目には、「数字/単位名」が設定されているので、それを判断し、特殊であれば個別処理を行う
        Dim kosu As String
        Dim tani As String
        Dim conv As String
        Dim idx As Integer
        ' Only a "/" after the first character splits the value. A leading "/" leaves the whole
        ' text as the number and the unit empty.
        idx = value.IndexOf("/")
        If idx > 0 Then
            ' 区切りがあった場合、値と単位名で分割
            kosu = value.Substring(0, idx)
            ' The unit keeps its "/" prefix. For example, "90/回" splits into "90" and "/回", and
            ' the unit is appended after formatting.
            tani = value.Substring(idx)
        Else
            ' 区切りがない場合、全体を値とする。単位名は空白
            kosu = value
            tani = ""
        End If

        ' 集計用生値の設定
        grossValue = kosu

        ' 特殊処理がある場合、変換を行う。その他の場合生値をコピー
        conv = kosu
        ' The raw count goes to the totals unconverted, so totals sum minutes and are converted
        ' once in KyuyoSumColumnEdit. For example, "90/回" with special processing on prints as
        ' "1.30/回", and without it as "90.00/回".
        If specialShoriKbn = SPECIAL_ON Then
            conv = ConvertSpecialKbnValue(kosu)
        End If

        ' 数値をもとに、特殊処理ロジックに従い、値を戻す。
        Return Format(NullReplace.NDec(conv), "###0.00#") & tani

    End Function

    ''' <summary>
    ''' 単価系項目の編集を行います
    ''' </summary>
    ''' <param name="value">編集対象である値</param>
    ''' <param name="dataOfs">編集対象である項目から判断した、データ出力行オフセット値</param>
    ''' <param name="grossValue">編集の過程である値（出力はされない。合計処理用）</param>
    ''' <returns>編集された値</returns>
    Private Function TankaEdit(ByVal value As String, ByVal dataOfs As Integer, ByRef grossValue As String) As String
        grossValue = "0"
        Dim specialShoriKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_SPECIALSHORIKBN))
        Dim koumokuId As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_KOUMOKUID))

        ' 指定された項目には、
        ' 「数字(金額)/数字(数量)」
        ' 「数字(金額)@数字(数量)」
        ' 「数字(金額)」
        ' のいずれかが設定されているので、それを判断し、特殊であれば個別処理を行う
        Dim edit As String

        ' 「数字(金額)/数字(数量)」の場合
        Dim kin As String
        Dim suu As String
        Dim conv As String
        Dim idx As Integer
        ' Unlike KintaiEdit, a "/" at position 0 also counts as a separator here.
        idx = value.IndexOf("/")
        If idx >= 0 Then
            ' 区切りがあった場合、前方と後方に分割
            kin = value.Substring(0, idx + 1)
            ' The price part keeps the "/" and only the quantity is reformatted and totalled. For
            ' example, "1500/8" prints as "1500/8.00" and adds 8 to the totals.
            suu = value.Substring(idx + 1)

            ' 集計用生値の設定
            grossValue = suu

            ' 特殊処理がある場合、変換を行う。その他の場合生値をコピー
            If specialShoriKbn = SPECIAL_ON Then
                conv = ConvertSpecialKbnValue(suu)
            Else
                conv = suu
            End If
            edit = kin & Format(NullReplace.NDec(conv), "###0.00#")

        Else
            ' 区切りがあった場合、値・数量・単位名で分割
            idx = value.IndexOf("@")

            If idx >= 0 Then
                ' 「数字(金額)@数字(数量)」の場合
                kin = value.Substring(0, idx + 1)
                suu = value.Substring(idx + 1)

                ' 集計用生値の設定
                grossValue = "0"

                ' 特殊処理がある場合、変換を行う。その他の場合生値をコピー
                If specialShoriKbn = SPECIAL_ON Then
                    conv = ConvertSpecialKbnValue(suu)
                Else
                    conv = suu
                End If
                edit = kin & Format(NullReplace.NDec(conv), "###0.00#")
            ElseIf koumokuId = KOUMOKUID_FUYONIN Then
                ' 不要人員の単価領域の場合、そのまま
                grossValue = "0"
                ' Unit-price items with KOUMOKUID_FUYONIN are printed exactly as stored and add
                ' nothing to the totals.
                edit = value
            Else
                ' 「数字(金額)」の場合
                grossValue = value

                ' 特殊処理がある場合、変換を行う。その他の場合生値をコピー
                If specialShoriKbn = SPECIAL_ON Then
                    conv = ConvertSpecialKbnValue(value)
                Else
                    conv = value
                End If
                ' A plain number is both totalled and shown with two to three decimals. For
                ' example, "1500" prints as "1500.00", or "25.00" when special processing is on.
                edit = Format(NullReplace.NDec(conv), "###0.00#")
            End If
        End If

        Return edit
    End Function

    ''#################################ADD 添付　項目調整システム　H24.03.25
    ''' <summary>
    ''' 勤怠系項目の編集を行います
    ''' </summary>
    ''' <param name="value">編集対象である値</param>
    ''' <param name="dataOfs">編集対象である項目から判断した、データ出力行オフセット値</param>
    ''' <param name="grossValue">編集の過程である値（出力はされない。合計処理用）</param>
    ''' <returns>編集された値</returns>
    Private Function YukyuEdit(ByVal value As String, ByVal dataOfs As Integer, ByRef grossValue As String) As String
        ' The whole value is the number, with no unit splitting. The raw value is what gets
        ' totalled.
        grossValue = "0"

        Dim specialShoriKbn As Integer = NullReplace.NInt(titleArray(dataOfs)(TCOL_SPECIALSHORIKBN))

        '' 数値のみの場合
        grossValue = value


        ' 特殊処理がある場合、変換を行う。その他の場合生値をコピー
        Dim conv As String
        If specialShoriKbn = SPECIAL_ON Then
            ' With special processing on, 480 prints as "8.00" and 65 prints as "1.05". Without
            ' it, 480 prints as "480.00".
            conv = ConvertSpecialKbnValue(value)
        Else
            conv = value
        End If

        ' 数値をもとに、特殊処理ロジックに従い、値を戻す。
        Return Format(NullReplace.NDec(conv), "###0.00#")

    End Function

    ''' <summary>
    ''' 上記以外の項目の編集を行います
    ''' </summary>
    ''' <param name="value">編集対象である値</param>
    ''' <param name="dataOfs">編集対象である項目から判断した、データ出力行オフセット値</param>
    ''' <param name="grossValue">編集の過程である値（出力はされない。合計処理用）</param>
    ''' <returns>編集された値</returns>
    Private Function OtherEdit(ByVal value As String, ByVal dataOfs As Integer, ByRef grossValue As String) As String
        ' The raw value is totalled and shown with thousands grouping and no decimals. For
        ' example, "-3000" prints as "-3,000".
        grossValue = value
        Return Format(NullReplace.NDec(value), "##,###,###")
    End Function

    ''' <summary>
    ''' 特殊処理区分の場合の値を合計計算可能な値に変換します。
    ''' （分単位の値を時間単位の値に変換など）
    ''' </summary>
    ''' <param name="value">元になる値</param>
    ''' <returns>時分に変換された値</returns>
    Private Function ConvertSpecialKbnValue(ByVal value As String) As String
        Dim retStr As String


        ' CInt throws InvalidCastException on non-numeric text and rounds fractional text to a
        ' whole number before the split.
        If CInt(value) >= 0 Then
            ' 正数で設定された場合の処理
            Dim jikan As String
            Dim shoufun As String
            ' Integer division and Mod split minutes into hours and minutes. The result is a
            ' display form where the digits after the point are minutes, not a decimal fraction:
            ' 130 gives "2.10", 125 gives "2.05", and 120 gives "2.0" because 0 is not padded.
            jikan = CStr(CInt(value) \ 60)
            shoufun = CStr(CInt(value) Mod 60)
            If CInt(shoufun) >= 1 AndAlso CInt(shoufun) <= 9 Then
                shoufun = "0" & shoufun
            End If
            retStr = jikan & "." & shoufun
        Else
            ' 負数で設定された場合の処理
            ' 負数を正にする
            value = CStr(CInt(value) * -1)
            Dim jikan As String
            Dim shoufun As String
            jikan = CStr(CInt(value) \ 60)
            shoufun = CStr(CInt(value) Mod 60)
            If CInt(shoufun) >= 1 AndAlso CInt(shoufun) <= 9 Then
                shoufun = "0" & shoufun
            End If
            retStr = "-" & jikan & "." & shoufun
        End If

        Return retStr
    End Function

    ''' <summary>
    ''' 金額系オブジェクト名を取得します
    ''' </summary>
    ''' <param name="row">行番号</param>
    ''' <param name="col">列番号</param>
    ''' <returns>金額系オブジェクト名</returns>
    Private Function GetKingakuObjName(ByVal row As Integer, ByVal col As Integer) As String
        ' Row 5 and column 3 give "Kingaku05-03". Numbers of 100 or more print with three digits.
        Return String.Format(OBJ_DATA_KINGAKU, row, col)
    End Function

    ''' <summary>
    ''' 合計配列に値を加算するロジックを行います（０以外の場合）
    ''' </summary>
    ''' <param name="value">元になる値</param>
    ''' <param name="row">行番号</param>
    ''' <returns>加算された数値</returns>
    Private Function AddSumArray(ByVal value As String, ByVal row As Integer) As Decimal

        ' Only salary reports accumulate. Each raw item value is added to the grand,
        ' employee-group, section and office totals together. ColumnEdit ignores the return value.
        Dim seisu As Decimal = NullReplace.NDec(value)

        If reportKubun = REPORT_KYUYO Then

            sumArray(row) += seisu          ' 総合計
            sumKoyouArray(row) += seisu     ' 部課別労働者区分計
            sumBukaArray(row) += seisu      ' 部課計
            sumJigyoshoArray(row) += seisu  ' 事業所計

        End If

        Return seisu

    End Function

    ''' <summary>
    ''' 合計配列の人数の値を加算するロジックを行います
    ''' </summary>
    ''' <returns>加算された数値</returns>
    Private Function AddSumArrayShain() As Decimal

        ' Slot 0 of each array is the employee count read by KyuyoSumColumnEdit. The method
        ' returns 1 even when nothing is added on wage reports.
        If reportKubun = REPORT_KYUYO Then
            sumArray(0) += 1            ' 総合計
            sumKoyouArray(0) += 1       ' 部課別雇用区分計
            sumBukaArray(0) += 1        ' 部課計
            sumJigyoshoArray(0) += 1    ' 事業所計
        End If
        Return 1
    End Function

    '【要件】人時数の表示形式追加の件
    ''' <summary>
    ''' 人数のフォーマット
    ''' </summary>
    ''' <param name="value">人数</param>
    ''' <returns>フォーマットされた値</returns>
    ''' <remarks>[bool]金額用のフォーマットにするかどうか</remarks>
    Private Function NinzuFormat(ByVal value As Object, ByVal flag As Boolean) As String

        Dim retStr As String = Nothing
        Dim str As String

        '人数をencode_int
        str = DecimalUtil.CutDecimal(NullReplace.NDec(value), 9999D, 0D).ToString("####")

        ' A count that formats to an empty string, such as 0, returns Nothing.
        If Not String.Empty.Equals(str) Then

            ' The count is left-padded with spaces to four characters. For example, 5 gives "
            ' 5人", and with flag set it becomes "（   5人）".
            retStr = "    ".Substring(0, 4 - str.Length) & str & "人"
            If flag Then retStr = STARTKO & retStr & ENDKO

        End If

        Return retStr
    End Function


End Class
