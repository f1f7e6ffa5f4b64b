' Declares the rate-information page as a partial class derived from frmNkyTreePageBase, with the
' labels, numeric editors and group boxes it lays out, its integer and string code constants, and
' the fields for a period start date and two loaded rate-data objects. The constructor runs
' InitializeComponent first, so every control field is set before other code touches it. Dispose
' releases the component container only on an explicit dispose, then always defers to the base
' page.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 税・社保料率情報画面。
''' </summary>
<ClassVersionAttribute("1.0.23")>
Partial Public Class frmNkyZeiritsuShahoInfo
    Inherits frmNkyTreePageBase

    'Windows フォーム デザイナーに必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Friend makes the controls reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents lblZeiritsuOtsuShoyoInfo As Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoShoyoJyogen As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Numeric editors are paired with the label declared just before them; the rate and
    ''' upper-limit values are entered through these editors.
    ''' </summary>
    Friend WithEvents txtKenpoShoyoJyogen As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKaigoRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKaigoRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKenpoRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKenpoRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKounenShoyoJyogen As Framework.UI.JalnorexLabel
    Friend WithEvents txtKounenShoyoJyogen As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKonaiinRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKonaiinRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKounenRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKounenRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblSen2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKikinShoyoJyogen As Framework.UI.JalnorexLabel
    Friend WithEvents lblKikinRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtKikinRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKikinShoyoJyogen As Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' Group boxes gather the labels and editors into sections on the page; gppKikin keeps its name
    ''' as declared, so any reference must use that spelling.
    ''' </summary>
    Friend WithEvents gpbKenkoHoken As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbKounenHoken As Framework.UI.JalnorexGroupBox
    Friend WithEvents gppKikin As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbRodoHoken As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSeizouGyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbIpanJimusyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblColon3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon14 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblIpanJimusyoZentaiRyoritsu As Framework.UI.JalnorexLabel
    Friend WithEvents txtIpanJimusyoZentaiRyoritsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblColon9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblIpanJimusyoRyoritsu As Framework.UI.JalnorexLabel

#Region "定数"
    ''' <summary>保険・年金区分＝健康保険</summary>
    Private Const HONKEN_SHUBETSU_1 As Integer = 1
    ''' <summary>本件種別(2:厚生年金保険)</summary>
    Private Const HONKEN_SHUBETSU_2 As Integer = 2
    ''' <summary>本件種別(3:原則介護保険)</summary>
    Private Const HONKEN_SHUBETSU_3 As Integer = 3
    ''' <summary>本件種別(4:原則労災保険)</summary>
    Private Const HONKEN_SHUBETSU_4 As Integer = 4
    ''' <summary>本件種別(5:原則協会けんぽ一般保険料率)</summary>
    Private Const HONKEN_SHUBETSU_5 As Integer = 5
    ''' <summary>本件種別(8:原則雇用保険)</summary>
    Private Const HONKEN_SHUBETSU_8 As Integer = 8

    ''' <summary>
    ''' Codes kept as text, so a comparison must be against string values such as "1", not against
    ''' the integer HONKEN_SHUBETSU constants.
    ''' </summary>
    Private Const JIGYOSHO_KBN_1 As String = "1"
    Private Const JIGYOSHO_KBN_2 As String = "2"
    Private Const JIGYOSHO_KBN_3 As String = "3"

#End Region

#Region "変数"
    ''' <summary>
    ''' 処理期间が対象する期間データを検索する時に引数として必要なデータ。引数で渡す。
    ''' </summary>
    Private startYmd As String
    ''' <summary>
    ''' No initializer is given, so this field is Nothing until code in the class assigns loaded
    ''' common rate data; reading its members before then raises a NullReferenceException.
    ''' </summary>
    Private m_NkyCommonRyoritsuData As NkyCommonRyoritsuData
    ''' <summary>
    ''' Also Nothing until assigned, holding the employment rate data separately from the common
    ''' rate data above.
    ''' </summary>
    Private m_NkyKoyouRyoritsuData As NkyKoyouRyoritsuData
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any member that reads the control fields, because each
    ''' WithEvents field stays Nothing until it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips components when disposing is False (a finalizer call) or when no container
        ' was created, avoiding a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base page releases its own resources even when the container
        ' is skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
