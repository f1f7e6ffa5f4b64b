' Declares part of a Windows Forms screen class for an employee's resident-tax information. The
' class derives from frmNkyTreePageBase and implements NkyShainInfoInterface and
' NkyJalnorexGuide2Interface. This part holds the label, group box and text-editor controls as
' WithEvents fields, the caption strings for the entry modes and employee filters, and the
' per-screen state. That state covers management IDs, data sets for basic, employee, resident-tax
' and municipality data, cached rows, and resident-tax item settings. The constructor calls
' InitializeComponent, and Dispose releases the designer's component container before handing
' cleanup to the base form.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Csv
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' --------------------------------------------------------------------------
''' <summary>
'''   フォーム:NkyShainZeiInfo - 社員税情報画面
''' </summary>
''' --------------------------------------------------------------------------
<ClassVersionAttribute("11.3.1")> _
Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that Handles clauses can bind event handlers to it;
    ''' every field is Nothing until a control instance is assigned to it.
    ''' </summary>
    Friend WithEvents lblTeiseiMode As Framework.UI.JalnorexLabel
    Friend WithEvents gpbFurikomi1 As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKozaCode1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShichosonName As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShichoson As Framework.UI.JalnorexLabel
    Friend WithEvents lblZeigakuhyoKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiChoshuKbn As Framework.UI.JalnorexLabel
    Friend WithEvents txtJyuminzeiKojinCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblJyuminzei1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiYoku5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiYoku4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiYoku3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiYoku2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzeiYoku1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzei7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblJyuminzei6 As Framework.UI.JalnorexLabel

#Region "定数"
    ''' <summary>
    ''' Captions for the two entry modes, add mode and correction mode.
    ''' </summary>
    Private Const STR_ADDMODE As String = "追加モード"
    Private Const STR_TEISEIMODE As String = "訂正モード"

    ''' <summary>
    ''' Captions for the employee filter choices (all employees, employed, retired) and the add
    ''' action.
    ''' </summary>
    Private Const STR_SHAINALL As String = "全社員"
    Private Const STR_SHAINZAISYOKU As String = "在職"
    Private Const STR_SHAINTAISYOKU As String = "退職"
    Private Const STR_ADD As String = "追加"

#End Region

    '住民税徴収区分３（個別徴収）を押下したメッセージ表示（ユーザーアンケート結果）
    Private savedChoshuKbnFlg As Boolean = True

    Const ERR_NKY_CON_JUMINZEICLEAR As String = "Nky_Con_JuminzeiClear"

#Region "変数"
    '管理ID
    Private kanriID As Integer = 0
    '社員状態
    Private shainStates As Integer = 0
    ''' <summary>
    ''' Created by the field initializer, so the table already exists, empty, before the constructor
    ''' body runs; every other data-set and row field here starts as Nothing.
    ''' </summary>
    Private syainTable As New DataTable
    '選択された社員を特定するためのWhere句
    Private whereSql As String = String.Empty

    '基本情報データModor
    Private nkyBasicInfo As NkyBasicInfoData

    '社員情報データModor
    Private dtShainInfoData As NkyShainInfoData

    '社員住民税データModor
    Private dtShainJyuminZeiShainData As NkyShainJyuminzeiData

    '市町村データModor
    Private dtShichosonData As NkyShichosonData

    Private dtNkyShainInfoList As DataSet

    Private invokeFlg As Boolean = False

    ''' --------------------------------------------------------------------------
    ''' <summary>選択前のラジオボタン（社員全員選択）</summary>
    ''' --------------------------------------------------------------------------
    Private oldShainSentaku As String = String.Empty

    ''' <summary>
    ''' Both IDs start at 0, the same default as kanriID.
    ''' </summary>
    Private cugiKanriID As Integer = 0
    Private maeKanriID As Integer = 0
    ''' <summary>
    ''' The search data holder is created eagerly, while the search form reference stays Nothing
    ''' until a form is assigned to it.
    ''' </summary>
    Private nkyShainSearchDataHolder As NkyShainSearchDataHolder = New NkyShainSearchDataHolder
    Private form As frmNkyShainSearch

    ''' <summary>
    ''' These arrays are Nothing rather than empty until assigned, so reading Length or indexing
    ''' them before assignment raises NullReferenceException.
    ''' </summary>
    Private syainRows As DataRow()
    Private jyuminZeiRows As DataRow()
    Private shichosonRows As DataRow()

    ''' <summary>
    ''' Typed rows for the employee, resident-tax and municipality tables, all Nothing until a row
    ''' is assigned.
    ''' </summary>
    Private syainRow As NkyShainInfoData.M_NkyShainInfoRow
    Private jyuminzeiRow As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
    Private shichosonRow As NkyShichosonData.M_NkyShichosonRow

    ''' <summary>
    ''' popUpFlg is the only flag here that starts as True; processMode starts at 0.
    ''' </summary>
    Private popUpFlg As Boolean = True
    Private processMode As Integer = 0

    ''' --------------------------------------------------------------------------
    ''' <summary>社員入力時の敬称自動付加</summary>
    ''' --------------------------------------------------------------------------
    Private syaYinNyuyokuKodoHosiki As String = String.Empty

    ''' --------------------------------------------------------------------------
    ''' <summary>住民税項目表示設定</summary>
    ''' --------------------------------------------------------------------------
    Private jyuminzei2Kbn As String = String.Empty
    ''' <summary>
    ''' Kbn settings exist for items 2 to 5 and 8 to 12, Val fields for items 1 to 12 and Next
    ''' fields for items 1 to 5; all start as empty strings, not Nothing.
    ''' </summary>
    Private jyuminzei3Kbn As String = String.Empty
    Private jyuminzei4Kbn As String = String.Empty
    Private jyuminzei5Kbn As String = String.Empty

    Private jyuminzei8Kbn As String = String.Empty
    Private jyuminzei9Kbn As String = String.Empty
    Private jyuminzei10Kbn As String = String.Empty
    Private jyuminzei11Kbn As String = String.Empty
    Private jyuminzei12Kbn As String = String.Empty
    Private jyuminzei1Val As String = String.Empty
    Private jyuminzei2Val As String = String.Empty
    Private jyuminzei3Val As String = String.Empty
    Private jyuminzei4Val As String = String.Empty
    Private jyuminzei5Val As String = String.Empty
    Private jyuminzei6Val As String = String.Empty
    Private jyuminzei7Val As String = String.Empty
    Private jyuminzei8Val As String = String.Empty
    Private jyuminzei9Val As String = String.Empty
    Private jyuminzei10Val As String = String.Empty
    Private jyuminzei11Val As String = String.Empty
    Private jyuminzei12Val As String = String.Empty
    Private jyuminzeiNext1Val As String = String.Empty
    Private jyuminzeiNext2Val As String = String.Empty
    Private jyuminzeiNext3Val As String = String.Empty
    Private jyuminzeiNext4Val As String = String.Empty
    Private jyuminzeiNext5Val As String = String.Empty

    ''' <summary>
    ''' jimushoID is held as a string while naibuID is an Integer, so the two defaults differ: empty
    ''' string and 0.
    ''' </summary>
    Private jimushoID As String = String.Empty
    Private naibuID As Integer = 0
    Private initGamenFlg As Boolean = False

    Private guiJalnorex As NkyJalnorexGuide2

    Private lastShainSentaku As Integer = 0

    ''' <summary>
    ''' The change flag starts False, and the two data fields named as initial copies start as
    ''' Nothing.
    ''' </summary>
    Private m_changeFlg As Boolean = False
    Private Code As String
    Private m_InitialShainInfoData As NkyShainInfoData
    Private m_InitialShainJyuminZeiData As NkyShainJyuminzeiData
    ''' <summary>
    ''' Both check flags start False.
    ''' </summary>
    Private m_IsSkipNofusakiCheck As Boolean = False
    Private m_NofusakiCheckResult As Boolean = False

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' Field initializers run before this body, so syainTable and the search data holder already
    ''' exist when InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        'フォームを起動する場合の設定
        Me.InitializeComponent()
    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so the managed container is
        ' left alone; the Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on both paths, so base-form cleanup happens whether or not the
        ' container was disposed.
        MyBase.Dispose(disposing)
    End Sub
End Class
