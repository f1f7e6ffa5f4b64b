' Partial form class for an employee's transfer-account information page, built on
' frmNkyTreePageBase and implementing NkyShainInfoInterface and NkyJalnorexGuide2Interface. It
' declares the designer-created controls, constants for deposit types and the date format, and
' fields that hold employee, transfer-account, bank, branch and department data while the page is
' open. Four Ime components are tied to the branch-name and account-name text boxes of both
' account slots in the constructor. That wiring depends on InitializeComponent having run first.
' Dispose releases the designer's component container before handing off to the base form.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

Imports System.ComponentModel

Imports Jalnorex.Ixvorio.Framework.Report.Engine

Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.Input

<ClassVersionAttribute("12.1.0")> _
Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are declared WithEvents so that event handlers can attach to them with Handles
    ''' clauses; the designer creates and places them.
    ''' </summary>
    Friend WithEvents txtShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTeiseiMode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtFurikomiBankID As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShitenName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents gpbKyuyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtKozaCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbFurikomi2 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbFurikomi1 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbShoyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    ''' <summary>
    ''' Numeric editor, unlike the surrounding text editors, so this field accepts number input
    ''' only.
    ''' </summary>
    Friend WithEvents txtFurikomi2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShitenNameFurigana2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShitenName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor

    ''' <summary>
    '''  共通定数
    ''' </summary>
    ''' <remarks></remarks>

#Region " 共通定数 "
    '---------------------------------------------
    '定数
    '---------------------------------------------
    '預金種別
    Private Const STR_FUCHUU As String = "普通"
    ''' <summary>
    ''' Deposit-type labels are kept as the exact display strings, so comparisons against them must
    ''' match this text character for character.
    ''' </summary>
    Private Const STR_TOUZA As String = "当座"
    Private Const STR_TYOTIKU As String = "貯蓄"

    '日付書式
    Private Const STR_FORMATYMD As String = "yyyyMMdd"


    '--- 定数・変数定義 --------------------------------------------------------
    ''' <summary>
    '''  画面定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const PRINT_CLASSNAME As String = "NkyShainInfoEdit"


#End Region

    ''' <summary>
    '''  画面変数
    ''' </summary>
    ''' <remarks></remarks>

#Region " 画面変数 "
    '---------------------------------------------
    '変数
    '---------------------------------------------

    '社員基本情報データ
    Dim shainInfoData As NkyShainInfoData

    '社員振込口座データ
    Dim shainFurikomiKozaData As NkyShainFurikomiKozaData

    '振込銀行データ
    Dim furikomiBankData As NkyFurikomiBankData
    Dim bankShitenData As NkyBankShitenData

    '部課データ
    Dim bukaData As NkyBukaData

    ''' <summary>
    ''' Each Ime component is bound to one text box in the constructor, so it raises IME events for
    ''' that box only.
    ''' </summary>
    Friend WithEvents shitenNameFurigana1 As New Ime
    Friend WithEvents kozaNameFurigana1 As New Ime
    Friend WithEvents shitenNameFurigana2 As New Ime
    Friend WithEvents kozaNameFurigana2 As New Ime

    ''' <summary>
    ''' One holder per Ime component, initialised to an empty string rather than Nothing so string
    ''' operations on them never meet a null reference.
    ''' </summary>
    Dim tmpShitenNameFurigana1 As String = String.Empty
    Dim tmpKozaNameFurigana1 As String = String.Empty
    Dim tmpShitenNameFurigana2 As String = String.Empty
    Dim tmpKozaNameFurigana2 As String = String.Empty

    '20190528 ↓
    Dim tempBankNameFurigana1 As String = String.Empty
    ''' <summary>
    ''' Bank reading, branch code, branch name and branch reading are kept once for slot 1 and once
    ''' for slot 2, mirroring the two transfer-account group boxes.
    ''' </summary>
    Dim tempShitenCode1 As String = String.Empty
    Dim tempShitenName1 As String = String.Empty
    Dim tempShitenNameFurigana1 As String = String.Empty
    Dim tempBankNameFurigana2 As String = String.Empty
    Dim tempShitenCode2 As String = String.Empty
    Dim tempShitenName2 As String = String.Empty
    Dim tempShitenNameFurigana2 As String = String.Empty
    '20190528 ↑

    '選択された行のID
    Dim furikomiBankID As Integer = 0

    '振込銀行・支店の取得情報をやり取りするために配列
    Dim bankShitenInfo40(5) As String

    '振込口座情報2の画面表示用に退避する変数
    Dim bankName1 As String = String.Empty
    Dim bankName2 As String = String.Empty

    ' 検索ボタンの制御
    Dim processMode As Integer = 0

    '20240313
    Dim kanriID As Integer = 0

    '画面遷移前の履歴
    Dim cugiKanriID As Integer = 0

    '画面遷移後の履歴
    Dim maeKanriID As Integer = 0

    Dim syaYinNyuyokuKodoHosiki As String = "0"


    ''' <summary>
    ''' The search data holder is created with the form, while form and guiBuka start as Nothing and
    ''' must be assigned before use.
    ''' </summary>
    Private nkyShainSearchDataHolder As New NkyShainSearchDataHolder
    Private form As frmNkyShainSearch
    Private guideFlg As Integer = 0
    Private guiBuka As NkyJalnorexGuide2

    ''' <summary>
    '''  ポップアップに渡すパラメータに使用する定数
    ''' </summary>
    ''' <remarks></remarks>
    Private popFlag As Integer = 0

    ''' <summary>
    '''  前回処理社員選択
    ''' </summary>
    ''' <remarks></remarks>
    Private lastShainSentaku As Integer = 0

    ''' <summary>
    '''  データ変更判定フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_changeFlg As Boolean = False

    ''' <summary>
    ''' クリップボードにコピーされた社員コード
    ''' </summary>
    Dim Code As String

#End Region

    ''' <summary>
    ''' InitializeComponent must run before the IME wiring because it creates the text boxes passed
    ''' to SetCausesImeEvent; reversing the order would pass Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Branch-name boxes get IME events only, while account-name boxes also get an explicit
        ' sentence mode, so the two kinds of box are configured differently.
        shitenNameFurigana1.SetCausesImeEvent(txtShitenName1, True)
        kozaNameFurigana1.SetCausesImeEvent(txtKozaName1, True)
        ' The sentence mode is given as a cast integer, and the same value is applied to both
        ' account-name boxes so slot 1 and slot 2 behave alike.
        kozaNameFurigana1.SetImeSentenceMode(txtKozaName1, CType(3, ImeSentenceMode))
        shitenNameFurigana2.SetCausesImeEvent(txtShitenName2, True)
        kozaNameFurigana2.SetCausesImeEvent(txtKozaName2, True)
        kozaNameFurigana2.SetImeSentenceMode(txtKozaName2, CType(3, ImeSentenceMode))
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no container-managed components were added, so it is
        ' disposed only when present and only on an explicit dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs in every case, whether disposing is True or False, so its
        ' cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
