' Declares a form class that derives from frmNkyTreePageBase, along with its designer-created
' controls, fixed captions and working state. The fields hold several Nky data objects,
' identifiers and display settings for the selected item, and hashtables and arrays of editors
' that pair a combo box with a result text box for each input slot. The constructor builds the
' controls, and Dispose releases the designer container before handing off to the base form.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.CommonCst
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.UI.ALL_nkyLogic
<ClassVersion("1.4.0")> _
Partial Public Class frmNkyShoyoLayoutInfo
    Inherits frmNkyTreePageBase

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These are declared WithEvents so handler methods can bind to them with Handles clauses. Each
    ''' numbered cbo field pairs with the txt field of the same suffix.
    ''' </summary>
    Friend WithEvents lblKoyouKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoLayoutInfo As Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboOther01 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtOther01 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboOther02 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtOther02 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo14 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo14 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo15 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo16 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo17 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo17 As Framework.UI.JalnorexResultTextEditor

#Region "定数定義"
    ''' <summary>
    ''' These are fixed captions for the total, legal-deduction, deduction-total, adjustment and
    ''' grand-total rows.
    ''' </summary>
    Private Const TOTAL_PAID As String = "総支給額"          '総支給額
    Private Const DELETE_BY_LAW As String = "法定控除計"     '法定控除計
    Private Const DELETE_TOTAL As String = "控除合計"        '控除合計
    Private Const ADJUST As String = "調整"                  '調整
    Private Const DELETE_TOTAL_ALL As String = "控除総計"    '控除総計
    ''' <summary>
    ''' These are short code strings for the three item groups that the trailing comments name as
    ''' payment, deduction and other.
    ''' </summary>
    Private Const STR_SHI As String = "Shi"                  '支給
    Private Const STR_KOJ As String = "Koj"                  '控除
    Private Const STR_OTH As String = "Oth"                  'その他
#End Region

#Region "メンバー変数の定義"
    '給与賞与情報
    Private resultData As Nky.Data.NkyShoyoInfoEntryResultData
    '給与賞与区分
    Private nkyShoyoKbn As Nky.Data.NkyKoyouKbnData
    '給与賞与レイアウト
    Private nkyShoyoLayout As Nky.Data.NkyShoyoLayoutData
    '給与賞与支給
    Private nkyShoyoShikyu As Nky.Data.NkyShoyoShikyuData
    '給与賞与控除
    Private nkyShoyoKojo As Nky.Data.NkyShoyoKojoData
    '給与賞与その他
    Private nkyShoyoSonota As Nky.Data.NkyShoyoSonotaData

    '選択された項目のレイアウト区分ID(元項目ID)
    Private layoutKoyouKbnID As Integer = 0
    '項目ID
    Private koumokuIDLayout As Integer = 0
    'レイアウト区分
    Private koumokuLayoutKbn As String = String.Empty
    'レイアウトID
    Private koumokuLayoutID As Integer = 0
    '有給ID
    Private koumokuYukyuID As Integer = 0
    '項目表示名称区分
    Private koumokuDisplayName As String = String.Empty
    '表示順序
    Private hyojiJunjo As Integer = 0
    '項目名称表示区分
    Private koumokuHyojiNameKbn As Boolean = False
    '更新対象テーブルの一覧
    Private itemtable As New Hashtable()
    '各項目 対象コントロール 
    Private txtControlsTable As New Hashtable()
    ''' <summary>
    ''' Hashtable is untyped, so under Option Strict any value read from these tables must be cast
    ''' to the editor type before use.
    ''' </summary>
    Private cboControlsTable As New Hashtable()
    'コントロールを設定用フラグ
    Private loadFalg As Boolean = False
    '各項目 入力用タブ内のコントロール
    Private txtShikyu(19) As Framework.UI.JalnorexResultTextEditor
    ''' <summary>
    ''' A VB array declaration gives the upper bound, so these arrays hold 20, 24 and 4 elements
    ''' (indexes 0–19, 0–23 and 0–3). Each element is Nothing until it is assigned.
    ''' </summary>
    Private cboShikyu(19) As Framework.UI.JalnorexComboEditor
    Private txtKojo(23) As Framework.UI.JalnorexResultTextEditor
    Private cboKojo(23) As Framework.UI.JalnorexComboEditor
    Private cboOther(3) As Framework.UI.JalnorexComboEditor
    Private txtOther(3) As Framework.UI.JalnorexResultTextEditor
    'フォーカスを守っている
    Private controlsFoucs As Framework.UI.JalnorexResultTextEditor
    '選択されたツリーのインデックス
    Private selectIndex As Integer = 0
    '連動項目チェック無し
    Private setRendoOnlyFlg As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The check skips disposal when no container was created. It also skips it when disposing
        ' is False, which is the finalizer path where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs in both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
