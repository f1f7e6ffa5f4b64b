' Declares the fields of a form derived from frmNkyBase: designer-created grids, group boxes,
' radio buttons and border lines, plus constants for the registration kind, the 算定/月変 kind,
' grade-change arrows, day-count thresholds and remuneration bounds. It also declares data-set
' fields that keep current-month and previous-month data side by side. The defaults work together:
' santeiKbn starts at SANTEI and tourokuKbn at TOUROKU_NEW, so until other code changes them the
' form is in new-registration, 算定 mode. The constructor calls InitializeComponent first, and
' Dispose releases the designer container before the base form.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Nky.Data.Const
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

<ClassVersion("12.1.0")>
Partial Public Class frmShahoRevision
    Inherits frmNkyBase

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Control fields are declared WithEvents without a value, so any handler bound by a Handles
    ''' clause attaches only when the field is assigned, and the field is Nothing before that.
    ''' </summary>
    Friend WithEvents dgdBukaInfoMoto As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents gpbSyuturyokuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optHyouziSyain1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optHyouziSyain2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optHyouziSyain3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZigyou1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZigyou2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optHyouzizyun3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optHyouzizyun1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optHyouzizyun2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbOutputJun As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbHyojiJun As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdHokenSantei As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

#Region "定数"
    ' 登録区分定数
    Private Const TOUROKU_NEW As String = "0" ' 新規
    ''' <summary>
    ''' The registration kind is a string, so comparisons with tourokuKbn must use "0" and "1" as
    ''' strings, not the integers 0 and 1.
    ''' </summary>
    Private Const TOUROKU_UPD As String = "1" ' 更新

    ' 算定月変区分定数
    Private Const SANTEI As Integer = 1     '算定区分値
    ''' <summary>
    ''' These are integers, unlike the registration kind; santeiKbn holds one of them and starts at
    ''' SANTEI (1).
    ''' </summary>
    Private Const GEPPEN As Integer = 2     '月変区分値

    ' 算定月変文字列
    Private Const SHAHO_SANTEI As String = "算定"
    Private Const SHAHO_GEPPEN As String = "月変"
    ''' <summary>
    ''' This is a third label next to the two kind labels; it has no matching integer constant.
    ''' </summary>
    Private Const SHAHO_DOUTOU As String = "同等"

    ' 等級\級 比較定数
    Private Const TOUKYU_KEKKA_UP As String = "↑"
    Private Const TOUKYU_KEKKA_STAY As String = "→"
    ''' <summary>
    ''' These three arrows are the grade comparison results: up, same or down.
    ''' </summary>
    Private Const TOUKYU_KEKKA_DOWN As String = "↓"

    ' 出勤日数定数
    Private Const KISAN_NISSU As Integer = 17               '規算日数

    ' 定数を定義する。
    Private Const SANTEI_KISONISSU_TANJIKAN As Integer = 11     '11日以上

    ''' <summary>
    ''' These are three separate day thresholds (17, 11 and 15); none is derived from another.
    ''' </summary>
    Private Const PART_NISSU As Integer = 15    'パート

    '適用年月数
    '算定
    Private Const SANTEI_TEKIYOU_MONTH As Integer = 5

    '月変
    Private Const GEPPEN_TEKIYOU_MONTH As Integer = 3

    ' 算定開始月
    Private Const SANTEI_START_MONTH As Integer = 4

    '選択の定数定義
    Private Const MAX_KENPO_HOUSYU As Integer = 1415000     '標準報酬健保上限
    ''' <summary>
    ''' The health range 53000–1415000 is wider at both ends than the pension range 83000–665000, so
    ''' a value may fit one and not the other; for example, 1000000 is under the health upper bound
    ''' but over the pension upper bound.
    ''' </summary>
    Private Const MAX_KOUNEN_HOUSYU As Integer = 665000     '標準報酬厚年上限
    Private Const MIN_KENPO_HOUSYU As Integer = 53000       '標準報酬健保下限
    Private Const MIN_KOUNEN_HOUSYU As Integer = 83000      '標準報酬厚年下限

    '報酬月額の上限定数定義
    Private Const MAX_HOUSHU As Integer = 100000000         '報酬上限値

    ' 定数の定義
    Private Const KOTEIKYUHENDOU_UP As String = "変動有(↑)"
    ''' <summary>
    ''' These texts repeat the comparison arrows with a changed/unchanged prefix.
    ''' </summary>
    Private Const KOTEIKYUHENDOU_STAY As String = "変動無(→)"
    Private Const KOTEIKYUHENDOU_DOWN As String = "変動有(↓)"

    '厚年勤務時間超過表示判定用
    Private Const KOUNEN_SECOND_GRADE As String = "31"

#End Region

    ''' <summary>社保退職時月変注意喚起データ </summary>
    Private m_NkyShahoRevision As NkyShahoRevisionResultData

    ''' <summary>カレンダーマスタデータ</summary>
    Private m_NkyCalender As NkyCalenderData
    ''' <summary>社保登録データ</summary>
    Private t_NkyRevision As DataSet
    ''' <summary>基準報酬額データ </summary>
    Private m_NkyHoushuKenpo As NkyHyojunHoushuKenpoData
    ''' <summary>
    ''' Health and pension standard-remuneration tables are kept in separate fields, matching their
    ''' separate bounds.
    ''' </summary>
    Private m_NkyHoushuKounen As NkyHyojunHoushuKounenData
    ''' <summary>給与明細データ </summary>
    Private t_NkyKyuyoMeisai As NkyKyuyoMeisaiData

    ''' <summary>社員等級_履歴データ</summary>
    Private m_NkyShainToukyu As NkyShainToukyuRirekiData
    ''' <summary>
    ''' There are two fields of the same history type, so current and revised grade data can be held
    ''' at once.
    ''' </summary>
    Private m_NkyShainToukyuKaitei As NkyShainToukyuRirekiData

    ''' <summary>社員加入_履歴データ(給与計算用)</summary>
    Private m_NkyShainHokenKanyu As NkyShainKanyuRirekiData

    ''' <summary>社員保険データ</summary>
    Private m_NkyShainHoken As NkyShainHokenData

    ''' <summary>給与明細_勤怠データ</summary>
    Private t_NkyKyuyoMeisaiKintai As NkyKyuyoMeisaiKintaiData

    ''' <summary>社保算定月変_ワークデータ </summary>
    Private t_NkyShahoSantei As NkyShahoSanteiData = New NkyShahoSanteiData

    ''' <summary>社員給与単価データ </summary>
    Private m_NkyShainKyuyoTanka As NkyShainKyuyoTankaData = New NkyShainKyuyoTankaData

    ''' <summary>基本情報マスタデータ </summary>
    Private m_NkyBasicInfo As NkyBasicInfoData = New NkyBasicInfoData

    ''' <summary>雇用区分カレンダーマスタデータ </summary>
    Private m_NkyKoyouKbnCalender As NkyKoyouKbnCalenderData = New NkyKoyouKbnCalenderData

    ''' <summary>前月度カレンダーマスタデータ</summary>
    Private m_PrevNkyCalender As NkyCalenderData
    ''' <summary> 前月度給与明細データ </summary>
    Private t_PrevNkyKyuyoMeisai As NkyKyuyoMeisaiData
    ''' <summary>前月度給与明細_勤怠データ</summary>
    Private t_PrevNkyKyuyoMeisaiKintai As NkyKyuyoMeisaiKintaiData
    ''' <summary> 前月度社員給与単価データ </summary>
    Private m_PrevNkyShainKyuyoTanka As NkyShainKyuyoTankaData = New NkyShainKyuyoTankaData
    ''' <summary> 前月度基本情報マスタデータ </summary>
    Private m_PrevNkyBasicInfo As NkyBasicInfoData = New NkyBasicInfoData
    ''' <summary> 前月度雇用区分カレンダーマスタデータ </summary>
    Private m_PrevNkyKoyouKbnCalender As NkyKoyouKbnCalenderData = New NkyKoyouKbnCalenderData

    ''' <summary> 給与計算表ワークテーブル</summary>
    Private m_NkyKyuyoCalc As DataSet
    ''' <summary>
    ''' The Hashtable is untyped, so its keys and values need a cast when read.
    ''' </summary>
    Private kanriIDHash As Hashtable = New Hashtable
    Private m_SanteiKaishiYm As String
    ''' <summary>
    ''' These three year fields (the third spelled kisoyear3) start at 0 until assigned.
    ''' </summary>
    Private kisoYear1 As Integer
    Private kisoYear2 As Integer
    Private kisoyear3 As Integer
    Private workYm As String
    ''' <summary>
    ''' The flag is an Integer starting at 0, not a Boolean.
    ''' </summary>
    Private loadFlg As Integer = 0

    '各コントロール取得情報
    Private santeiKbn As Integer = 1      '算定/月変区分
    ''' <summary>
    ''' The default matches TOUROKU_NEW, so the form starts in new-registration mode.
    ''' </summary>
    Private tourokuKbn As String = TOUROKU_NEW '登録区分

    '各コントロール内読込場所指定情報
    Private sortZigyou As String = ""
    ''' <summary>
    ''' Sort and display-selection strings start empty rather than Nothing, so string operations on
    ''' them do not fail before they are set.
    ''' </summary>
    Private sortShaho As String = ""
    Private sort As String = ""
    Private hyojiShain As String = ""
    Private hyojiShainRange As String = ""

    ''' <summary>日付ユーティリティクラス</summary>
    Private DateUtil As New DateUtil

    ''' <summary>進捗状況ダイアログ</summary>
    Private frmProgress As JalnorexProgressDialog

    ''' <summary>入社日</summary>
    Private tmpGyomuDate1 As String

    ''' <summary>退社日</summary>
    Private tmpGyomuDate2 As String

    ''' <summary>印刷ボタンフラグ</summary>
    Private printBtnFlg As Boolean = False

    ''給与注意　特例有用月
    Private isTokureiYokugetsu As Boolean = False

    '20171212 厚年下限額セット対応 ADD START
    Private koteikyuHendouSetFlg As Boolean = False

    ''' <summary>
    ''' The combo editor is declared without an instance and stays Nothing until assigned.
    ''' </summary>
    Private shoKoKyuEditor As ComboBoxEditor

    '20171212 厚年下限額セット対応 ADD END

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips components.Dispose when the container was never created, which avoids a
        ' null reference; on finalizer calls (disposing False) managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in every case, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
