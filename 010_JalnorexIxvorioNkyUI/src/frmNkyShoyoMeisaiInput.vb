' Partial Windows Forms screen built on frmNkyBase that declares its input controls and a few
' private state fields; the constructor builds the control tree, and Dispose tears down the
' component container before handing off to the base form. The controls are WithEvents fields, so
' any handler with a matching Handles clause attaches automatically once InitializeComponent
' assigns each field. The Boolean flags and the helper object are per-instance state, set fresh
' for every new form.
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyShoyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed children are released only on an explicit Dispose (disposing True), never on the
        ' finalizer path where they may already be gone; the Nothing check covers a form whose
        ' container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, and comes last so the form's own
        ' components are released before the base form frees its resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region " 変数宣言 "

    ''' <summary>
    ''' WithEvents means assigning a new control to one of these fields detaches handlers from the
    ''' old instance and attaches them to the new one; Friend lets other code in the same assembly
    ''' reach the controls directly.
    ''' </summary>
    Friend WithEvents chkLockFlg As Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkJidoTaishogaiFlg As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblKoyouKbnIDLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblComment As Framework.UI.JalnorexLabel
    Friend WithEvents lblKai As Framework.UI.JalnorexLabel
    Friend WithEvents lblChosei As Framework.UI.JalnorexLabel
    Friend WithEvents txtChoseiName1 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtChoseicode2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtChoseiName2 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtSashihikiShikyuName As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtSashihikiShikyuCode As Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbSashihikiShikyu As Framework.UI.JalnorexPanel
    Friend WithEvents gpbChosei As Framework.UI.JalnorexPanel
    Friend WithEvents gpbKojo As Framework.UI.JalnorexPanel
    Friend WithEvents txtKojoName7 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName6 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName5 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName4 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName3 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName2 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyucode7 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode8 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode9 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode11 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuName11 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName10 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName9 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName8 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName7 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName6 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyucode5 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode3 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode1 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuName5 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName4 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName3 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName2 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName1 As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShikyu As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoCount As Framework.UI.JalnorexLabel
    Friend WithEvents gpbGensenZeiRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGensenZeiRitsu1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblGensenZeiRitsu2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtKojoCode10 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode9 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents lblShoyoKikan As Framework.UI.JalnorexLabel
    Friend WithEvents optKai1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai3 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai4 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai5 As Framework.UI.JalnorexRadioButton
    Friend WithEvents txtComment As Framework.UI.JalnorexMultiLineTextBox
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor

    ''' <summary>
    ''' Field initializers run before the constructor body, so this helper already exists when
    ''' InitializeComponent runs and any event raised during control setup.
    ''' </summary>
    Private meisaiInputCommon As New NkyMeisaiInputCommon
    ''' <summary>
    ''' Each flag starts False for every new form instance, so no state carries over between
    ''' screens.
    ''' </summary>
    Private isF12Flg As Boolean = False
    Private isEnterEventCancel As Boolean = False
    ''' <summary>
    ''' Declared with no array, so it stays Nothing until assigned; any loop over it must follow
    ''' that assignment.
    ''' </summary>
    Private aryInputControls As Framework.UI.JalnorexResultTextEditor()
    Private txtShainCodeFlg As Boolean = False
    Private F9syoriFlg As Boolean = False
    Private isAffirmationClick As Boolean = False


#End Region

    ''' <summary>
    ''' InitializeComponent creates and places the controls and assigns the WithEvents fields above,
    ''' so it must run before code that touches any control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
