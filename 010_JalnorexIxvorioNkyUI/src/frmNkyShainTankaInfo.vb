' Holds the state of a form class that inherits frmNkyTreePageBase and implements
' NkyShainInfoInterface. That state covers the controls it keeps WithEvents, the data objects for
' the Tanka, Shikyu and Kojo records, and integer fields that track position and mode. The
' constructor builds the controls through InitializeComponent, and Dispose frees the components
' container before passing control to the base class.
Option Explicit On

<Framework.Library.Attribute.ClassVersionAttribute("10.1.0")> _
Partial Public Class frmNkyShainTankaInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets Handles clauses bind to them, and assigning a new
    ''' control to one of these fields moves its handlers to that control.
    ''' </summary>
    Friend WithEvents lblTeiseiMode As Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents optKyuyoShoyo2 As Framework.UI.JalnorexRadioButton
    ''' <summary>
    ''' These three WorkBook grids are separate controls; shtShikyu and shtKojo are separate
    ''' JalnorexSheetEx fields declared beside them.
    ''' </summary>
    Friend WithEvents dgdTanka As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdKojo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdShikyu As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtShikyu As Framework.UI.JalnorexSheetEx
    Friend WithEvents shtKojo As Framework.UI.JalnorexSheetEx
    Friend WithEvents optKyuyoShoyo1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents linShikyuRight As Framework.UI.JalnorexLine
    Friend WithEvents linShikyuLeft As Framework.UI.JalnorexLine
    Friend WithEvents linShikyuTop As Framework.UI.JalnorexLine
    Friend WithEvents linShikyuBottom As Framework.UI.JalnorexLine
    Friend WithEvents linKojoTop As Framework.UI.JalnorexLine
    Friend WithEvents linKojoRight As Framework.UI.JalnorexLine
    Friend WithEvents linKojoBottom As Framework.UI.JalnorexLine
    Friend WithEvents linKojoLeft As Framework.UI.JalnorexLine
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainSentaku As Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku1 As Framework.UI.JalnorexRadioButton
    ''' <summary>
    ''' optMonth2 through optMonth12 are plain radio buttons; they become usable only after
    ''' InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents optMonth12 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth11 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth10 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth9 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth8 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth7 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth6 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth5 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth4 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth3 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth2 As Framework.UI.JalnorexRadioButton
    ''' <summary>
    ''' Because this field uses As New, the panel exists as soon as the object is created, before
    ''' InitializeComponent runs; the other controls stay Nothing until they are assigned.
    ''' </summary>
    Friend WithEvents pnlOptKyuyoShoyo As New Framework.UI.JalnorexPanel

#Region "定数定義"

    'シートに表示する最大レコード数

    '追加モードタイトル

    '訂正モードタイトル

    ''日付書式定数(表示、読込み日付に設定する書式)

    ''編集ラベル

    Dim lastShainSentaku As Integer = 0

    '-----コモン関連

#End Region

    ''' <summary>
    ''' As a Const, the value is fixed at compile time and cannot change at run time.
    ''' </summary>
    Const KOUMOKUID_SHOTOKUZEI As Integer = 7

#Region "変数定義"

    ''' <summary>
    ''' kyuyoInfoOutputResultData starts as Nothing, while commonSelectCustomInfo on the next line
    ''' is created when the form object is created.
    ''' </summary>
    Dim kyuyoInfoOutputResultData As Data.NkyKyuyoInfoOutputResultData
    Dim commonSelectCustomInfo As New Data.NkyCommonSelectCustomInfo

    'プロパティ：社員情報（メインデータ）
    Dim nkyShainInfo As Data.NkyShainInfoData
    ''' <summary>
    ''' This field starts as the string "0", not Nothing.
    ''' </summary>
    Dim syaYinNyuyokuKodoHosiki As String = "0"
    Dim nkyBukaInfo As Data.NkyBukaData
    Dim nkyShainKyukoTanka As Data.NkyShainKyuyoTankaData
    Dim nkyShainKyuyoShikyu As Data.NkyShainKyuyoShikyuData
    Dim nkyShainKyuyoKojo As Data.NkyShainKyuyoKojoData
    Dim nkyShainShoyoShikyu As Data.NkyShainShoyoShikyuData
    Dim nkyShainShoyoKojo As Data.NkyShainShoyoKojoData

    Dim nkyKyuyoShikyubi As Data.NkyKyuyoShikyubiData
    Dim nkyShoyoShikyubi As Data.NkyShoyoShikyubiData

    Dim nkyKyuyoTanka As Data.NkyKyuyoTankaData
    Dim nkyKyuyoShikyu As Data.NkyKyuyoShikyuData
    Dim nkyKyuyoKojo As Data.NkyKyuyoKojoData
    Dim nkyShoyoShikyu As Data.NkyShoyoShikyuData
    Dim nkyShoyoKojo As Data.NkyShoyoKojoData

    ''' <summary>
    ''' whereCondition starts as String.Empty rather than Nothing, so it can be concatenated or
    ''' compared before its first assignment.
    ''' </summary>
    Dim whereCondition As String = String.Empty

    '個人選択のメニュー内、期別指定と個別指定
    Dim kyuyoShoyoSelectionFlg As Boolean = False

    '起動時の年、回
    Dim initMonth As Integer = 0
    Dim initKai As Integer = 0

    '検索リスト内の現在位置
    Dim kanriId As Integer = 0
    ''' <summary>
    ''' kanriId, nextKanriId and befKanriId all start at 0 until code assigns them.
    ''' </summary>
    Dim nextKanriId As Integer = 0
    Dim befKanriId As Integer = 0

    'フォームの処理モードを保持
    Dim processMode As Integer = 0

    'メニューから社員検索選択フラグ
    Dim popUpFlg As Boolean = True

    ' 社員検索のデータホルダー
    Dim nkyShainSearchDataHolder As New NkyShainSearchDataHolder

#End Region

    ''' <summary>
    ''' This field stays Nothing until an instance is assigned to it.
    ''' </summary>
    Dim form As frmNkyShainSearch

#Region "コンストラクタ"

    ''' <summary>
    ''' Field initializers such as pnlOptKyuyoShoyo and nkyShainSearchDataHolder run before this
    ''' body, and InitializeComponent must finish before any control is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check limits the release of managed components to an explicit Dispose
        ' call, and components is Nothing when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class disposes on every path, whether or not components was released.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Code is a String field that is Nothing until assigned.
    ''' </summary>
    Dim Code As String

End Class
