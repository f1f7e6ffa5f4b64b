' Declares the editors and labels of a form page built on frmNkyTreePageBase, together with
' private fields that hold string constants, date strings, a count, data objects and flags. The
' constructor creates the controls through InitializeComponent, and Dispose releases the
' components container before passing disposal on to the base class.
Imports System.Data.SqlTypes
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.5.0")>
Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
    ''' access makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents txtKenpoJimushoNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKenpoSeiriCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKenpoSeiriCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKikinNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKikinJimushoNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKounenSeiriCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKounenSeiriCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    ''' <summary>
    ''' This is the only date-entry control here, and it uses JalnorexDateTimeEditor2 rather than a
    ''' text editor.
    ''' </summary>
    Friend WithEvents txtKikinSetsuritsuYmd As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    ''' <summary>
    ''' These five controls are numeric editors, while the number and code fields above them are
    ''' plain text editors.
    ''' </summary>
    Friend WithEvents txtKenpoRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKaigoRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKikinRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKounenRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKounaiSenninRitsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    ''' <summary>
    ''' Labels are declared WithEvents like the editors, so they can also take event handlers.
    ''' </summary>
    Friend WithEvents lblKenpoHasuShori As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKaigoRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoSeiriCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoJimushoNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKenpoKanyuKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKikinHasuShori As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKikinRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

#Region "変数"
    ''' <summary>社保_なし```0</summary>
    Private CONST_JIGYOSHOID_0 As String = "0"

    ''' <summary>社保_当月入社_特例適用になった日付_なし```0</summary>
    Private CONST_SHAKAIHOKENTOKYU_0 As String = "0"

    ''' <summary>改定年月日</summary>
    Private m_startYmd As String

    '事業所数
    Private m_jigyoshoInfoCount As Integer

    ''' <summary>社員対象会社データ</summary>
    Private m_motoKaishaHokenData As NkyHokenData

    ''' <summary>料率テーブルデータ</summary>
    Private m_motoHokenRitsuData As NkyRyoritsuData

    ''' <summary>事業所データテーブル</summary>
    Private m_motoJigyoshoData As NkyJigyoshoData


    ''' <summary>社員情報テーブルデータ</summary>
    ''' <remarks>複製初期表示時に社員情報データ(詳細)から取得する</remarks>
    Private m_shainInfoDate As New Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
#End Region

    ''' <summary>
    ''' Has no initializer, so it stays Nothing until assigned, unlike m_shainInfoDate, which is
    ''' created with New when the form is constructed.
    ''' </summary>
    Private koyouRyoritsuInfo As NkyKoyouRyoritsuData


    ''' <summary>当月入社_特例適用_有りフラグ</summary>
    ''' <remarks>True:当月入社_特例適用_有り、False:当月入社_特例適用_なし</remarks>
    Private m_tokyuHokenFlg As Boolean

    ''' <summary>介護指定区分(保存用)</summary>
    Private m_kaigoShiteiKbn As String

    ''' <summary>履歴開始年月日(入社可能年月日)</summary>
    Private RirekiStartYmd As String

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control exists before anything
    ''' uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, so managed components are
        ' left alone. The Nothing check covers a form that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base class always gets to clean up.
        MyBase.Dispose(disposing)
    End Sub

End Class
