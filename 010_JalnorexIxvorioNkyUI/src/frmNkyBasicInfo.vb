' Declares the controls and per-instance state of a partial form class derived from
' frmNkyTreePageBase. Every control is held in a WithEvents field, so handler methods elsewhere in
' the class can attach to them with Handles clauses. The constructor calls InitializeComponent
' before anything else. The private arrays have fixed sizes: New String(6) gives seven slots
' (indexes 0 to 6) and New String(2) gives three. Dispose releases the components container and
' then hands off to the base form.
Imports Jalnorex.Ixvorio.Iko.Common
Imports Jalnorex.Ixvorio.Framework.Common.Utility
Imports Jalnorex.Ixvorio.Framework.Common
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky
Imports Jalnorex.Ixvorio.Nky.FrameWork.Data
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 給与計算基本情報マスター
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.0")> _
Partial Public Class frmNkyBasicInfo
    Inherits frmNkyTreePageBase

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles clauses bound to them follow the
    ''' field. Assigning a new control to a field detaches those handlers from the old control and
    ''' attaches them to the new one. Every field stays Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents lblMainTitle As JalnorexLabel
    Friend WithEvents lblShainKbn As JalnorexLabel
    Friend WithEvents optJikanKbn1 As JalnorexRadioButton
    Friend WithEvents optJikanKbn2 As JalnorexRadioButton
    Friend WithEvents optHokenChoshuKbn1 As JalnorexRadioButton
    Friend WithEvents optHokenChoshuKbn2 As JalnorexRadioButton
    Friend WithEvents optKojoHasuShori3 As JalnorexRadioButton
    Friend WithEvents optKojoHasuShori1 As JalnorexRadioButton
    Friend WithEvents optKojoHasuShori2 As JalnorexRadioButton
    Friend WithEvents optShikyuHasuShori1 As JalnorexRadioButton
    Friend WithEvents optShainKbn1 As JalnorexRadioButton
    Friend WithEvents optShainKbn2 As JalnorexRadioButton
    Friend WithEvents optShainKbn3 As JalnorexRadioButton
    Friend WithEvents txtKyuyoSimeDay As JalnorexNumericEditor
    Friend WithEvents txtKyuyoShiharaiDay As JalnorexNumericEditor
    Friend WithEvents gpbInputMethod As JalnorexGroupBox
    Friend WithEvents gpbKyuyoSimeShiharai As JalnorexGroupBox
    Friend WithEvents lblKyuyoSimeDayDay As JalnorexLabel
    Friend WithEvents lblKyuyoSimeDay As JalnorexLabel
    Friend WithEvents gpbKoyouKbn As JalnorexGroupBox
    ''' <summary>
    ''' This grid uses the GrapeCity ElTabelle WorkBook type directly, while shtKoyouKbn uses the
    ''' JalnorexSheetEx wrapper type.
    ''' </summary>
    Friend WithEvents dgdKoyouKbn As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblKyuyoShiharaiDay As JalnorexLabel
    Friend WithEvents lblKyuyoShiharai As JalnorexLabel
    Friend WithEvents gpbChoshuKbn As JalnorexGroupBox
    Friend WithEvents gpbHasuShori As JalnorexGroupBox
    Friend WithEvents lblKojoHasuShori As JalnorexLabel
    Friend WithEvents lblShikyuHasuShori As JalnorexLabel
    Friend WithEvents lblColon1 As JalnorexLabel
    Friend WithEvents lblColon3 As JalnorexLabel
    Friend WithEvents lblColon2 As JalnorexLabel
    Friend WithEvents lblColon6 As JalnorexLabel
    Friend WithEvents lblColon5 As JalnorexLabel
    Friend WithEvents shtKoyouKbn As JalnorexSheetEx
    Friend WithEvents gpbShikyuHasu As JalnorexGroupBox
    Friend WithEvents linRight As JalnorexLine
    Friend WithEvents linLeft As JalnorexLine
    Friend WithEvents linBottom As JalnorexLine
    Friend WithEvents linTop As JalnorexLine
    Friend WithEvents JalnorexLine1 As JalnorexLine
    Friend WithEvents JalnorexLine2 As JalnorexLine

    ''' <summary>
    ''' 削除前雇用区分名称
    ''' </summary>
    ''' <remarks></remarks>
    Private m_deleteMaeKoyoKbnName As String() = New String(6) {}

    ''' <summary>
    ''' 削除前支給区分
    ''' </summary>
    ''' <remarks></remarks>
    Private m_deleteMaeShikyuKbnName As String() = New String(2) {}

    ''' <summary>
    ''' 初期表示時の支給区分名称一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private m_InitShikyuKbnName As String() = New String(2) {}

    ''' <summary>
    ''' 毎月給与チェック時にエラーがあった場合にTrueになる
    ''' </summary>
    ''' <remarks></remarks>
    Private m_hasErr As Boolean = False

    ''' <summary>
    ''' 年調連動区分の値を退避する変数
    ''' </summary>
    ''' <remarks></remarks>
    Private nenchoAutoRendoKbn As Boolean

    ''' <summary>
    ''' 年調区分更新用のコンテキストデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private nenUserContext As UserContextData

    ''' <summary>
    ''' 読込済フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private loadFlag As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because until it does, every control field above is
    ''' still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly. The Nothing check covers the case where the container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case and comes last. This lets the base form release its own
        ' resources even when disposing is False or components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
