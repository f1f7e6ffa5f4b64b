' Declares the controls and the working state of a form page for per-employee settings, and
' provides its constructor and cleanup. The controls are labels, numeric, text, combo and
' date-time editors, radio-button pairs and group boxes. The constructor calls InitializeComponent
' before anything else, so each WithEvents control field is assigned before any other member of
' the class uses it. The private fields hold state that the class's other members share: loaded
' data sets, the selected rows, IDs, the add or correction mode, and change and popup flags.
' Dispose releases the components container first and then always defers to the base page.
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Imports GrapeCity.Win.BaseGrid.Win
Imports GrapeCity.Win.BaseGrid
Imports Jalnorex.Ixvorio.Nky.UI.WebAPI.Gateway
Imports Nky.Iko.Data

<ClassVersionAttribute("10.1.0")>
Partial Public Class frmNkyShainYukyuInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    ''' <summary>
    ''' Container for non-control components. Nothing in this file assigns it, so it may remain
    ''' Nothing, and Dispose checks for that before using it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so assigning a control instance to the field attaches
    ''' every handler in the class that names it in a Handles clause. Replacing the instance moves
    ''' those handlers to the new control.
    ''' </summary>
    Friend WithEvents lblTeiseiMode As Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents gpbJikan As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblYuukyuMinusKbn As Framework.UI.JalnorexLabel
    Friend WithEvents cboKoushinMonth As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtFuyoGendoDay As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKoushinStartYear As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtYuukyuKasanNissu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents optYuukyuFurikaeKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuFurikaeKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents txtJikanYuukyuFuyoNissu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblFuyoKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblFuyoGendoDay As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoushinMonth As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoushinStartYear2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoushinStartYear1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKasanNissu As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuFurikaeKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblJikanYuukyuFuyoKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblJikanYuukyuFuyoNissu As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbYuukyuFuri As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbikanYuukyuFuyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblMonth As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYear As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainSentaku As Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblZenkaiFuyoNissu As Framework.UI.JalnorexLabel
    Friend WithEvents txtZenkaiFuyoNissu As Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' Group boxes with designer-default names (this one, 75 and 79) each hold one pair of radio
    ''' options.
    ''' </summary>
    Friend WithEvents JalnorexGroupBox1 As Framework.UI.JalnorexGroupBox
    Friend WithEvents optFuyoKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFuyoKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexGroupBox2 As Framework.UI.JalnorexGroupBox
    Friend WithEvents optYuukyuMinusKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuMinusKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexGuide21 As Framework.UI.JalnorexGuide2
    Friend WithEvents JalnorexGroupBox3 As Framework.UI.JalnorexGroupBox
    Friend WithEvents optJikanYuukyuFuyoKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optJikanYuukyuFuyoKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblYuukyuKijunDay1 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The first set of base-day and base-month fields uses JalnorexResultNumericEditor, but the
    ''' second set (92, 98) uses JalnorexNumericEditor. A type change here must match how the
    ''' controls are constructed and assigned.
    ''' </summary>
    Friend WithEvents txtYuukyuKijunDay1 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblYuukyuKijunMonth1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuKijunMonth1 As Framework.UI.JalnorexResultNumericEditor
    ''' <summary>
    ''' Despite its btn prefix, this field is declared as a date-time editor, not a button, and so
    ''' is btnYuukyuKijunDate2 at 95.
    ''' </summary>
    Friend WithEvents btnYuukyuKijunDate1 As Framework.UI.JalnorexDateTimeEditor
    Friend WithEvents lblYuukyuKijunDate12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDate1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDate22 As Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuKijunMonth2 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon13 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDate2 As Framework.UI.JalnorexLabel
    Friend WithEvents btnYuukyuKijunDate2 As Framework.UI.JalnorexDateTimeEditor
    Friend WithEvents lblYuukyuKijunMonth2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblYuukyuKijunDay2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuKijunDay2 As Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' Third option of the gpbShainSentaku group, alongside optShainSentaku1 and optShainSentaku2.
    ''' The class records selections in oldShainSentaku (a String) and lastShainSentaku (an
    ''' Integer), so code that reads or writes the option must keep both representations consistent.
    ''' </summary>
    Friend WithEvents optShainSentaku3 As Framework.UI.JalnorexRadioButton

#Region "定数宣言"

    ''' <summary>
    ''' Japanese display text meaning "add mode", "correction mode" and "add". Editing these changes
    ''' only the text these constants yield wherever they are used.
    ''' </summary>
    Private Const STR_ADDMODE As String = "追加モード"
    Private Const STR_TEISEIMODE As String = "訂正モード"
    Private Const STR_ADD As String = "追加"

#End Region

#Region "メンバー変数"

    ''' <summary>管理ID</summary>
    Private kanriID As Integer = 0
    ''' <summary>社員情報状態</summary>
    Private shainStates As Integer = 0

    ''' <summary>
    ''' Created at construction, so the table is never Nothing at start. syainRows has no
    ''' initializer and stays Nothing until an array is assigned, so check it before indexing.
    ''' </summary>
    Private syainTable As New DataTable
    Private syainRows() As DataRow

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so concatenation or length checks work before
    ''' the first assignment.
    ''' </summary>
    Private whereSql As String = String.Empty

    '---------------------------------------------------
    '社員情報データセット
    '---------------------------------------------------
    Private dtNkyShainInfoData As NkyShainInfoData
    '----------------------------------------------------------------------
    '    変更ＴＤ  :2012/08/28
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------
    Private dtNkyShainInfoList As DataSet
    '----------------------------------------------------------------------
    '    変更ＺＥ  :2012/08/28
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------
    Private invokeFlg As Boolean = False

    ''' <summary>選択ラジオボタン（変更用）</summary>
    Private oldShainSentaku As String = String.Empty

    ''' <summary>月情報</summary>
    Private cugiKanriID As Integer = 0

    ''' <summary>前月情報</summary>
    Private maeKanriID As Integer = 0

    ''' <summary>検索パラメータ</summary>
    Private nkyShainSearchDataHolder As New NkyShainSearchDataHolder
    '---------------------------------------------------
    '社員情報参照
    '---------------------------------------------------
    Private form As frmNkyShainSearch
    ''' <summary>
    ''' Typed row of the M_NkyShainInfo table in NkyShainInfoData. It is Nothing until a row is
    ''' assigned to it.
    ''' </summary>
    Private syainRow As NkyShainInfoData.M_NkyShainInfoRow

    '----------------------------------------------------------------------
    '    変更ＴＤ  :2012/08/29
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------
    ''' <summary>長期入院ポップアップ表示判定用</summary>
    Private popUpFlg As Boolean = True
    '----------------------------------------------------------------------
    '    変更ＺＥ  :2012/08/29
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------

    ' 訂正か追加かのフラグ判定
    Private processMode As Integer = 0


    '社員登録の個人情報入力国土否式を保持
    Private syaYinNyuyokuKodoHosiki As String = String.Empty
    '事務所ID
    Private jimushoID As String = String.Empty
    '内部ID
    Private naibuID As Integer = 0

    '最後に選択された社員選択ラジオボタンを保持する
    Private lastShainSentaku As Integer = 0

    ''' <summary>
    ''' Unlike the other string fields, this one has no initializer and starts as Nothing. Test it
    ''' with String.IsNullOrEmpty rather than comparing it to String.Empty.
    ''' </summary>
    Private Code As String

    ' 画面表示時中の社員情報データを保持する
    Private dtNkyShainInfoInitData As NkyShainInfoData
    '基本情報データ
    Private basicInfoData As NkyBasicInfoData

    '----------------------------------------------------------------------
    '    変更ＴＤ  :2012/09/14
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------
    Private m_changeFlg As Boolean = False
    '----------------------------------------------------------------------
    '    変更ＺＥ  :2012/09/14
    '-------------------------- WORK AREA  --------------------------------
    '----------------------------------------------------------------------

#End Region


    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' Disposeメソッド
    ''' </summary>
    ''' <param name="disposing"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where other managed objects
        ' must not be touched. The Nothing check covers a container that was never created.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes every component that was added to it.
            components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base page's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
