' Declares the state fields for an employee basic-info form and wires Japanese IME input on its
' name box, alongside Dispose cleanup. The constructor builds the designer controls first and only
' then attaches the IME component to the name text box. Dispose releases the designer's component
' container before handing off to the base form's own disposal.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

<ClassVersionAttribute("12.0.0")> _
Partial Public Class frmNkyShainBasicInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数"

    ''' <summary>
    ''' Fixed-width year-month-day pattern with no separators, so strings made with it sort in date
    ''' order when compared as plain text.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"  '日を表すdateformat

#End Region

#Region "プロパティ"

    '従業員区分Dataset
    Private seyiGyoDataSet As DataSet
    ''' <summary>役職ID　初期設定でnull設定例外がおきるので</summary>
    Private yakushokuID As Integer = -1
    ''' <summary>モードフラグ</summary>
    Private processMode As Integer = 0
    Private startYmd As String

    ''' <summary> 表示用の管理ID</summary>
    Private kanriID As Integer = 0

    ''' <summary>前月の管理ID（削除日があるかチェックする用)が格納される。</summary>
    Private cugiKanriID As Integer = 0
    ''' <summary>前月管理IDと今月管理IDのチェックをする時に過去に今月管理IDが格納される。</summary>
    Private maeKanriID As Integer = 0
    ''' <summary>社員選択状態を保存していくためのフィールド（Keyイベント用）</summary>
    Private optShainSentakuOldStatus As Integer = 0
    ''' <summary>システム設定マスタの社員入力コード方式</summary>
    Private syaYinNyuyokuKodoHosiki As String = "0"
    ''' <summary>ラジオボタンが変更される前の値を設定するのに使用</summary>
    Private oldShainSentaku As Integer = 0

    ''' <summary>社員検索POPにて検索をしてデータを表示させる際に使用</summary>
    Private nkyShainSearchDataHolder As New NkyShainSearchDataHolder
    Private form As frmNkyShainSearch

    Private popUpFlg As Boolean = True

#End Region

    ''' <summary>
    ''' Created at field initialization, which runs before the constructor body, so it already
    ''' exists when the constructor configures it.
    ''' </summary>
    Friend WithEvents shainNameFurigana As GrapeCity.Win.Input.Ime = New GrapeCity.Win.Input.Ime

    ''' <summary>検索HashTable</summary>
    Private tmpShainName As String

    ''' <summary>ガイドフラグ</summary>
    Private guideFlg As GuideKind = 0
    Private guiJalnorex As NkyJalnorexGuide2

#Region "メンバ変数"

    'エラーが発生しているかを格納します。
    Private errorFlag As Boolean = False
    Private kanriAndModeFlag As Boolean = False

    '過去の社員を選択したか、保持しておく
    Private lastShainSentaku As Integer = 0

    ''' <summary>初回Paint時かどうか判断するフラグ</summary>
    Private isFirstPaint As Boolean = True

    Private Code As String

    ''退職日が前回の値と異なっていればTrue
    Private oldTaishokuYmd As Object = DBNull.Value
    ''重複チェックを行うかどうか判断するフラグ
    Private isTaishokuYmdCheck As Boolean = True

#End Region

#Region "変数"

    Private m_oldShainName As String = String.Empty
    Private m_oldAddress As String = String.Empty
    Private m_IsFunctionKeyDown As Boolean = False
    Private m_InitialShainInfoData As Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData

#End Region

#Region "今後の開発で削除"

    Private beforeZipCode As String = String.Empty
    'エクセルマクロ機能「MyNumberError」に対応する変数
    Private myNumberError As Boolean = False

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' InitializeComponent must run first because it creates txtShainName; configuring the IME
    ''' before that would act on a control that does not exist yet.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Enables IME events from txtShainName on shainNameFurigana, so conversion input typed
        ' into the name box reaches this component.
        shainNameFurigana.SetCausesImeEvent(txtShainName, True)
        shainNameFurigana.SetImeSentenceMode(txtShainName, CType(3, GrapeCity.Win.Input.ImeSentenceMode))
    End Sub

#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only when the designer added components, so the Nothing check
        ' avoids disposing a missing container; the disposing flag limits this to explicit
        ' disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on every call, whatever the flag, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
