' Declares the state of a form page built on frmNkyTreePageBase that implements
' NkyShainInfoInterface and NkyJalnorexGuide2Interface: format strings, category codes, message
' keys, key labels and summary labels, plus the fields that hold records, IDs, flags and input
' helpers. The constructor builds the designer controls. Dispose releases the component container
' and then hands off to the base page.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.ServiceGateway.Command
Imports GrapeCity.Win.ElTabelle
Imports System.ComponentModel
Imports System.Text


<ClassVersion("12.1.0")> _
Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数"
    ''' <summary>
    ''' 年月日フォーマット(yyyyMMdd)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    ''' <summary>
    ''' 年フォーマット(yyyy)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYYYY As String = "yyyy"

    ''' <summary>
    ''' RdbHonGakuseiShigakuSeiKyu0(0:児童手当の支給なし)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const HONGAKUSEIKBN_0 As String = "0"
    ''' <summary>
    ''' RdbHonGakuseiShigakuSeiKyu0(1:児童手当の支給あり)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const HONGAKUSEIKBN_1 As String = "1"
    ''' <summary>
    ''' 配偶者該当(0:該当しない)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const HAIKOKUGAIFUYOKBN_0 As String = "0"
    ''' <summary>
    ''' 配偶者該当(1:該当する)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const HAIKOKUGAIFUYOKBN_1 As String = "1"
    ''' <summary>
    ''' 配偶者老人区分(2)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const HAIROJINKBN_2 As String = "2"

    ''' <summary>
    ''' These two codes are Integer, unlike the string category codes above, so they compare against
    ''' numeric values rather than text.
    ''' </summary>
    Private Const FUYOKBN_AUTO As Integer = 1
    Private Const SHOGAIKBN_GAITOSHINAI As Integer = 1
#End Region

#Region "エラーメッセージ"
    ''' <summary>
    ''' Each value is an identifier string, not display text: the first two carry the Nky_Con_
    ''' prefix and the remaining eight the Nky_Err_ prefix.
    ''' </summary>
    Private Const ERR_NKY_CON_HAIGUSHADELETE As String = "Nky_Con_HaigushaDelete"
    Private Const ERR_NKY_CON_FUYODELETE As String = "Nky_Con_FuyoDelete"
    Private Const NKY_ERR_FUYONINZUUCOMPARE As String = "Nky_Err_FuyoninzuuCompare"
    Private Const NKY_ERR_ROUJINSUUCOMPARE As String = "Nky_Err_RoujinsuuCompare"
    Private Const NKY_ERR_SHOGAISHACOMPARE As String = "Nky_Err_ShogaishaCompare"
    Private Const NKY_ERR_TOKUBETSUSHOGAICOMPARE As String = "Nky_Err_TokubetsushogaiCompare"
    Private Const NKY_ERR_DOUKYOCOMPARE As String = "Nky_Err_DoukyoCompare"
    Private Const NKY_ERR_DOKYOROJIN As String = "Nky_Err_DokyoRojin"
    Private Const NKY_ERR_DOKYOSPECIALSHOGAISHA As String = "Nky_Err_DokyoSpecialShogaisha"
    Private Const NKY_ERR_FUYOREQUIRED As String = "Nky_Err_FuyoRequired"
#End Region

#Region "変数"
    ''' <summary>
    ''' Starts at 0 before any selection is recorded.
    ''' </summary>
    Private lastShainSentaku As Integer = 0
    Private shainInfoDataNky As NkyShainInfoData

    '扶養情報用変数
    Private shainHaigushaDataNky As NkyShainHaigushaData
    Private shainFuyoshaDataNky As NkyShainFuyoshaData
    Private shainFuyoNinzuDataNky As NkyShainFuyoNinzuData
    Private cmmKomokuGuide As New CmmKomokuGuideData
    '2012/09/20 扶養人数取得処理呼び出し Start
    Private fuyoShaCalcResultDataNky As NkyFuyoShaCalcResultData
    '2012/09/20 扶養人数取得処理呼び出し End

    Private savedHaiFlg As Boolean = False
    ''' <summary>
    ''' Paired with savedHaiFlg, which starts False, so this 0 has no saved selection behind it
    ''' until the flag is set.
    ''' </summary>
    Private savedHaiSelectedValue As Integer = 0
    ''' <summary>
    ''' The three IDs start at 0.
    ''' </summary>
    Private kanriID As Integer = 0
    Private cugiKanriID As Integer = 0
    Private maeKanriID As Integer = 0
    ''' <summary>
    ''' Held as text, so its starting value is the string "0", not the number 0.
    ''' </summary>
    Private syaYinNyuyokuKodoHosiki As String = "0"

    ''' <summary>
    ''' Created when the form is built, so it is never Nothing, unlike form on the next line, which
    ''' stays Nothing until assigned.
    ''' </summary>
    Private nkyShainSearchDataHolder As NkyShainSearchDataHolder = New NkyShainSearchDataHolder

    Private form As frmNkyShainSearch

    ''' <summary>
    ''' Plain Integer starting at 0, while the mode label constants further down are strings.
    ''' </summary>
    Private processMode As Integer = 0
    Private sheetChangeFlg As Boolean = False

    Private guiJalnorex As NkyJalnorexGuide2
    Private guideRowIndex As Integer = 0

    Private skipNextGuideCallBack As Boolean = False

    Private elDateErrFlag As Boolean = False

    Private nowYear As Integer = 0

    Private intFuyoSouCnt As Integer = 0

    Private gensenFuyoCnt As Integer = 0

    Private eraShortCutKeys() As Integer

    '入力チェック用変数
    Private m_changeFlg As Boolean = False

    '扶養削除（C)
    Private Code As String

    Private saveName As String = String.Empty

    Private fuyoNumberIDList As List(Of Integer)
    Private numberButtonEnabled As Boolean = False
    Private numberLabelEnabled As Boolean = False

    ''' <summary>
    ''' Declared WithEvents without New, so it is Nothing and no Handles methods fire for it until
    ''' an instance is assigned.
    ''' </summary>
    Private WithEvents fuyoNameFurigana As ImeHandler

    ''' <summary>
    ''' Created when the form is built, so WithEvents handlers are attached from the start.
    ''' </summary>
    Private WithEvents haiNameFurigana As New GrapeCity.Win.Input.Ime

    ''' <summary>
    ''' Both builders exist from construction, so appending to them needs no Nothing check.
    ''' </summary>
    Private tmpHaiNameFurigana As New StringBuilder()

    Private tmpFuyoNameFurigana As New StringBuilder()

    Private m_IsSettingData As Boolean = False

    Private isSetPageData As Boolean = False

    ''' <summary>
    ''' Text for function key captions and for the add and change mode labels.
    ''' </summary>
    Private Const FUN_KEY_TXT_OVERWRITE As String = "上書切替"
    Private Const FUN_KEY_TXT_FUYOINSERT As String = "扶養挿入"
    Private Const FUN_KEY_TXT_FUYODELETE As String = "扶養削除"
    Private Const PROCESS_MODE_ADD As String = "追加モード"
    Private Const PROCESS_MODE_CHANGE As String = "訂正モード"

    ''' <summary>
    ''' Nine short labels for dependant categories.
    ''' </summary>
    Private Const FUYOSHA_SUMMARY_NORMAL As String = "一般"
    Private Const FUYOSHA_SUMMARY_SPECIAL As String = "特定"
    Private Const FUYOSHA_SUMMARY_DOKYOROSHIN As String = "同老親"
    Private Const FUYOSHA_SUMMARY_DOKYOGAI As String = "同老外"
    Private Const FUYOSHA_SUMMARY_OTHERROJIN As String = "別老"
    Private Const FUYOSHA_SUMMARY_NENSYO As String = "年少"
    Private Const FUYOSHA_SUMMARY_SHOGAI As String = "障害"
    Private Const FUYOSHA_SUMMARY_SPECIALGAI As String = "特障"
    Private Const FUYOSHA_SUMMARY_DOKYOSPECIAL As String = "同特"

    Private dUtil As DateUtil

    Private m_DefaultEra As String = String.Empty

    Private m_DefaultEraNumber As Integer = 0

    '［Ｗimp402］訂正モードから戻ってきた時に、入力されていない状態で登録するとエラーが発生する。
    Private m_InitialShainInfoData As NkyShainInfoData
    ''' <summary>
    ''' With m_InitialShainInfoData these hold four Initial records beside the working records
    ''' declared earlier.
    ''' </summary>
    Private m_InitialShainHaigushaData As NkyShainHaigushaData
    Private m_InitialShainFuyosha As NkyShainFuyoshaData
    Private m_InitialShainFuyoNinzu As NkyShainFuyoNinzuData

    '2021/10/18 ナリワイ版対応 add start
    Private reCalcFlg As Boolean = False
    '2021/10/18 ナリワイ版対応 add end

    Private Const PRINT_CLASSNAME As String = "NkyShainInfoEdit"

#End Region

    ''' <summary>
    ''' Field initializers such as the New instances above run before this body, so they already
    ''' exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    'TreePageBase をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True and the container exists.
        ' MyBase.Dispose still runs in every case, so base cleanup does not depend on the
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
