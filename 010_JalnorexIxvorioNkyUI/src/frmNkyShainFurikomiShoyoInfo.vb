' Part of a form that shows an employee's transfer-account details: employee code and department,
' the transfer bank and branch, and a second transfer slot with its own bank, branch, amount and
' account-name kana fields. Data objects for employee, department, account, bank and branch are
' held as fields, beside temporary strings for each of the two slots. The constructor must run
' InitializeComponent first, then link four GrapeCity Ime components to the branch-name and
' account-name boxes of slots 1 and 2. Dispose releases the designer container before calling the
' base form.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("12.1.0")>
Partial Public Class frmNkyShainFurikomiShoyoInfo
    Inherits frmNkyBase
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls.
    ''' </summary>
    Friend WithEvents gpbKyuyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents txtKozaCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoza As Framework.UI.JalnorexLabel
    Friend WithEvents txtFurikomiBankID As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShitenName As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomiBank As Framework.UI.JalnorexLabel
    Friend WithEvents gpbFurikomi2 As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtBankName2 As Framework.UI.JalnorexTextEditor
    ''' <summary>
    ''' A numeric editor, unlike the text editors around it, so this slot-2 field takes numbers
    ''' rather than free text.
    ''' </summary>
    Friend WithEvents txtFurikomi2 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon20 As Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomi2 As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Result-type editors hold the slot-2 bank and branch code, name and kana values.
    ''' </summary>
    Friend WithEvents txtShitenNameFurigana2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShitenName2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShitenCode2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtBankNameFurigana2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKozaNameFurigana2 As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon19 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaNameFurigana2 As Framework.UI.JalnorexLabel

#Region "定数定義"
    ''' <summary>
    ''' 口座種別：普通
    ''' </summary>
    Private Const STR_FUCHUU As String = "普通"
    ''' <summary>
    ''' 口座種別：当座
    ''' </summary>
    Private Const STR_TOUZA As String = "当座"
    ''' <summary>
    ''' 口座種別：貯蓄
    ''' </summary>
    Private Const STR_TYOTIKU As String = "貯蓄"

#End Region
#Region "変数定義"
    '従業員個人情報データクラス
    Private shainInfoData As Nky.Data.NkyShainInfoData
    '部課データクラス
    Private bukaData As Nky.Data.NkyBukaData
    '従業員振込口座データクラス
    Private shainFurikomiKozaData As Nky.Data.NkyShainFurikomiKozaData
    '振込銀行データクラス
    Private furikomiBankData As Nky.Data.NkyFurikomiBankData
    '銀行支店データクラス
    Private bankShitenData As Nky.Data.NkyBankShitenData

    ''' <summary>
    ''' Each Ime is created by its field initializer, so it exists before the constructor body runs;
    ''' the constructor ties each one to a single text box.
    ''' </summary>
    Friend WithEvents shitenNameFurigana1 As New GrapeCity.Win.Input.Ime
    Friend WithEvents kozaNameFurigana1 As New GrapeCity.Win.Input.Ime

    Friend WithEvents shitenNameFurigana2 As New GrapeCity.Win.Input.Ime
    Friend WithEvents kozaNameFurigana2 As New GrapeCity.Win.Input.Ime


    ''' <summary>
    ''' These have no initializer, so they start as Nothing, unlike the temp fields below, which
    ''' start as String.Empty.
    ''' </summary>
    Private tmpShitenNameFurigana1 As String
    Private tmpKozaNameFurigana1 As String
    Private tmpShitenNameFurigana2 As String
    Private tmpKozaNameFurigana2 As String
    ''' <summary>
    ''' 銀行名（カナ)
    ''' </summary>
    Private tempBankNameFurigana1 As String = String.Empty
    ''' <summary>
    ''' 支店コード
    ''' </summary>
    Private tempShitenCode1 As String = String.Empty
    ''' <summary>
    ''' 支店名
    ''' </summary>
    Private tempShitenName1 As String = String.Empty
    ''' <summary>
    ''' 支店名（カナ）
    ''' </summary>
    Private tempShitenNameFurigana1 As String = String.Empty

    ''' <summary>
    ''' 銀行名（カナ)
    ''' </summary>
    Private tempBankNameFurigana2 As String = String.Empty
    ''' <summary>
    ''' 支店コード
    ''' </summary>
    Private tempShitenCode2 As String = String.Empty
    ''' <summary>
    ''' 支店名
    ''' </summary>
    Private tempShitenName2 As String = String.Empty
    ''' <summary>
    ''' 支店名（カナ）
    ''' </summary>
    Private tempShitenNameFurigana2 As String = String.Empty


#End Region '変数定義


    ''' <summary>
    ''' 部課コード
    ''' </summary>
    Private prmbukaCode As String = String.Empty
    ''' <summary>
    ''' The integer state and flags all start at 0.
    ''' </summary>
    Private kyuyoShoyoKbn As Integer = 0
    Private furikomiBankID As Integer = 0
    ''' <summary>
    ''' New String(5) {} allocates six elements, indices 0 through 5, each Nothing until assigned.
    ''' </summary>
    Private bankShitenInfo40() As String = New String(5) {}
    Private bankName1 As String = String.Empty
    Private bankName2 As String = String.Empty
    Private guideFlg As Integer = 0
    ''' <summary>
    ''' 部課コード入力部品
    ''' </summary>
    Private guiBuka As NkyJalnorexGuide2

    ''' <summary>
    ''' 変更有り無し
    ''' </summary>
    Private m_changeFlg As Boolean = False

    ''' <summary>
    ''' The designer controls must exist before the Ime components can be bound to them, so
    ''' InitializeComponent comes first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' SetCausesImeEvent with True makes the Ime component raise its events for that text box.
        shitenNameFurigana1.SetCausesImeEvent(txtShitenName1, True)
        kozaNameFurigana1.SetCausesImeEvent(txtKozaName1, True)
        ' Only the account-name boxes get an explicit sentence mode; the branch-name boxes keep
        ' the default.
        kozaNameFurigana1.SetImeSentenceMode(txtKozaName1, CType(3, GrapeCity.Win.Input.ImeSentenceMode))
        ' Slot 2 repeats the slot-1 setup, binding the same kinds of boxes to its own Ime pair.
        shitenNameFurigana2.SetCausesImeEvent(txtShitenName2, True)
        kozaNameFurigana2.SetCausesImeEvent(txtKozaName2, True)
        kozaNameFurigana2.SetImeSentenceMode(txtKozaName2, CType(3, GrapeCity.Win.Input.ImeSentenceMode))
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose and only if the designer created
        ' one; when disposing is False, managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
