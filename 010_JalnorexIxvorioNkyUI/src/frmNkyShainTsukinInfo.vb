' Declares the partial form class frmNkyShainTsukinInfo, which extends frmNkyTreePageBase and
' implements NkyShainInfoInterface. It holds the designer-created controls, several data objects,
' and plain flags and counters that start at fixed defaults. The constructor builds the controls
' through InitializeComponent, and Dispose releases the components container before handing off to
' the base form. No behaviour reads or writes these fields here, so their meaning comes only from
' the code that uses them.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.SessionInfo
Imports Jalnorex.Ixvorio.Framework.Library.MessageBox
Imports Jalnorex.Ixvorio.Framework.Library.Log

Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle
Imports System.Math
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("10.1.1")> _
Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is WithEvents, so any Handles-bound handler for it detaches from the old
    ''' control and attaches to the new one whenever the field is assigned.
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
    Friend WithEvents lblTsukinKyori As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The numeric editors are a separate type from the text editor txtShainCode, so numeric entry
    ''' and code entry use different control classes.
    ''' </summary>
    Friend WithEvents txtTsukinKyori As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblTsukinKbnID As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinhiKeisanKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinhiKoumoku As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinhi As Framework.UI.JalnorexLabel
    Friend WithEvents txtTsukinhi As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtTsukinhiJyogen As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblTsukinhiJyogen As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' dgdTsukinTeiki is a GrapeCity ElTabelle WorkBook, the reason GrapeCity.Win.ElTabelle is
    ''' imported.
    ''' </summary>
    Friend WithEvents dgdTsukinTeiki As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents gpbTsukin As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbTsukinTeiki As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKm As Framework.UI.JalnorexLabel
    Friend WithEvents cboTsukinKbnID As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboTsukinhiKoumoku As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainSentaku As Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku1 As Framework.UI.JalnorexRadioButton
    ''' <summary>
    ''' shtTsukinTeiki is declared as the framework's own JalnorexSheetEx type rather than an
    ''' ElTabelle type.
    ''' </summary>
    Friend WithEvents shtTsukinTeiki As Framework.UI.JalnorexSheetEx
    Friend WithEvents JalnorexGroupBox1 As Framework.UI.JalnorexGroupBox
    Friend WithEvents optTsukinhiKeisanKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku3 As Framework.UI.JalnorexRadioButton
    Friend WithEvents grbTsukinhiCaution As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbTsukinTeikiIgai As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKotsuTsukinKbnID As Framework.UI.JalnorexLabel
    Friend WithEvents lblKotsuKikanKbn As Framework.UI.JalnorexLabel
    Friend WithEvents chkHendoTsukinhiInputKbn As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblKotsuIgai As Framework.UI.JalnorexLabel
    Friend WithEvents lblKotsu As Framework.UI.JalnorexLabel
    Friend WithEvents optTsukinhiKeisanKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents txtKotsuTsukinhiJyogen As Framework.UI.JalnorexNumericEditor
    Friend WithEvents cboHendoTsukinKbnID As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKotsuTsukinhiKoumoku As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKotsuTsukinhi As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblTsukinKyori2 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' The numbered JalnorexLine fields, like linTop through linRight, are only declared here and
    ''' take part in no logic in this class.
    ''' </summary>
    Friend WithEvents JalnorexLine11 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine10 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine9 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine8 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine7 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine6 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine2 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine3 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine4 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine5 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine1 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine14 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine13 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine12 As Framework.UI.JalnorexLine
    Friend WithEvents lblTsukinKbnComment As Framework.UI.JalnorexLabel
    Friend WithEvents lblYen As Framework.UI.JalnorexLabel
    Friend WithEvents txtChushajoDai As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblChushajoDai As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinComment As Framework.UI.JalnorexLabel
    Friend WithEvents lblAsterisk As Framework.UI.JalnorexLabel
    Friend WithEvents lblTsukinhiCaution As Framework.UI.JalnorexLabel

#Region "変数定義 - Variable"
    '２０１１/０９/２７ Zantei Upd Start-----------
    Private nkyShainInfo As NkyShainInfoData
    ''' <summary>
    ''' These data fields have no initializer, so they are Nothing until something assigns them and
    ''' must be checked before use.
    ''' </summary>
    Private nkyKyuyoKintai As NkyKyuyoKintaiData
    Private nkyTsukinKbn As NkyTsukinKbnData
    Private nkyShainTsukinTeiki As NkyShainTsukinTeikiData
    Private bukaData As NkyBukaData
    ''' <summary>
    ''' Unlike the fields above, this holder is created with the form through As New, so it is never
    ''' Nothing after construction unless it is reassigned.
    ''' </summary>
    Private nkyShainSearchDataHolder As New NkyShainSearchDataHolder
    '２０１１/０９/２７ Zantei Upd End  -----------

    ' 変数の定義
    Private form As frmNkyShainSearch
    Private prmbukaCode As String
    ''' <summary>
    ''' processMode starts at 0, which the trailing comment pairs with modeKikaku.
    ''' </summary>
    Private processMode As Integer = 0 ': modeKikaku
    Private prmTsukinKbnID As Integer = 0
    Private prmKanriID As Integer = 0
    Private cugiKanriID As Integer = 0
    Private maeKanriID As Integer = 0
    ''' <summary>
    ''' These two values are kept as the text "0", not as numbers, so any comparison against them
    ''' must use strings.
    ''' </summary>
    Private syaYinNyuyokuKodoHosiki As String = "0"
    Private HoushuShukeiKbn As String = "0"

    ''' <summary>
    ''' isFlg and popUpFlg both start False, so a freshly built form begins with neither flag set.
    ''' </summary>
    Private isFlg As Boolean = False


    Private popUpFlg As Boolean = False

    ''エラーArea
    Private errColumn As Integer = 0
    ''' <summary>
    ''' errColumn and errRow start at 0 and errorFlag starts False, so a new form records no error
    ''' position.
    ''' </summary>
    Private errRow As Integer = 0
    Private errorFlag As Boolean = False

    ''２０１１/１０/１０ Add Start ---------
    ' 社員選択したは番号を保存する
    Private lastShainSentaku As Integer = 0

    ''最後選択るは社員コード
    Private Code As String
    ''給与月更新フラグ
    Private sikyuTsukiChangeFlg As Boolean = False
    ''' <summary>
    ''' changeableFlg starts False alongside sikyuTsukiChangeFlg, so neither flag is raised when the
    ''' form is created.
    ''' </summary>
    Private changeableFlg As Boolean = False
    ' 業務日付を保持する
    Private gyomuDate As String
    ''' <summary>
    ''' m_IsSettingValue defaults to False, so nothing is treated as being in the middle of setting
    ''' values at construction.
    ''' </summary>
    Private m_IsSettingValue As Boolean = False
#End Region
    ''定数の定義
    ''２０１１０/１０/２０ Add Start ---------

    Const TsukinKeisanKubunKotei As String = "0"   '手入力
    Const TsukinKeisanKubunHendo As String = "1"   '初期表示

    ''２０１１０/１０/２０ Add End -----------

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' then and not from a finalizer; the Nothing check covers a form whose container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, including when disposing is False or components is
        ' Nothing, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
