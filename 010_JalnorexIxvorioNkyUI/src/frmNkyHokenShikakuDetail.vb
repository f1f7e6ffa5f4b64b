' Declares the controls and fixed captions of a detail form with editors for an employee code,
' acquisition and loss dates and a qualification category, plus a close button. The constructor
' builds the controls, and Dispose releases the designer container before the base form's cleanup.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

<ClassVersion("12.1.4")> _
Partial Public Class frmNkyHokenShikakuDetail
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShutoku As Framework.UI.JalnorexGroupBox
    Friend WithEvents grpSoshitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShutoku As Framework.UI.JalnorexLabel
    Friend WithEvents txtShutoku As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSoshitsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtSoshitsu As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Framework.UI.JalnorexLabel
    Friend WithEvents btnClose As Framework.UI.JalnorexButton
    Friend WithEvents lblShikakuShutokuKbn As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikakuShutokuKbn As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblKoyoSoshitsu1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyoSoshitsu2 As Framework.UI.JalnorexLabel

    Private m_IsSetData As Boolean = False

    ''' <summary>
    ''' Each caption is declared next to a one-character code with the same number suffix. These are
    ''' instance fields rather than constants, so each form holds its own copy.
    ''' </summary>
    Private SHIKAKUSHUTOKUKBN_1 As String = "取得"
    Private CONST_1 As String = "1"

    Private SHIKAKUSHUTOKUKBN_2 As String = "免除"
    Private CONST_2 As String = "2"

    Private SHIKAKUSHUTOKUKBN_3 As String = "喪失"
    Private CONST_3 As String = "3"

    ''' <summary>
    ''' Unlike the neighbouring strings, these two are true constants.
    ''' </summary>
    Private Const STR_JDOUHANDAN As String = "自動判断"
    Private Const STR_CHISHILYUU As String = "徴収"

    ''' <summary>
    ''' Titles for health, nursing care, employees' pension, employees' pension fund and employment
    ''' insurance.
    ''' </summary>
    Private TITLE_1 As String = "健康保険"
    Private TITLE_2 As String = "介護保険"
    Private TITLE_3 As String = "厚生年金保険"
    Private TITLE_4 As String = "厚生年金基金"
    Private TITLE_5 As String = "雇用保険"

    Private LABEL_1 As String = "徴収開始判定日"
    Private LABEL_2 As String = "徴収終了判定日"

    Private du As New DateUtil

    ''' <summary>
    ''' InitializeComponent runs first so the designer-built controls exist before any other code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose. The Nothing check covers a form
        ' with no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup runs whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub
End Class
