' Holds the constructor, disposal logic, designer-created controls and form-level state of a
' window derived from frmNkyOutputBase. The controls are input controls for a file path, a month
' range, a count range, and radio buttons for processing and format choices. The private fields
' keep the result and parameter data, file-extension constants, a Shift_JIS encoder, worksheet
' size limits and monthly-category settings. Because these are instance fields, their values
' persist between the form's event handlers for as long as the instance lives.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Logging
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library.Text
Imports Jalnorex.Ixvorio.Framework.UI.MessageBox
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.DataCls
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports System.Text
Imports Infragistics.Win.UltraWinEditors

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.2")> _
Partial Public Class frmNkyTextConvertShoriChoice
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the controls and assigns them to the
    ''' WithEvents fields; any Handles clause tied to a field is bound only when that assignment
    ''' happens.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' then and not during finalization; components stays Nothing when the designer added no
        ' container components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always releases its own resources after this
        ' class's.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; assigning a new control to a field
    ''' moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents gpbInput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblTorikomuMotoFile As Framework.UI.JalnorexLabel
    Friend WithEvents btnAffirmation As Framework.UI.JalnorexButton
    Friend WithEvents lblDataList As Framework.UI.JalnorexLabel
    ''' <summary>
    ''' Unlike the other controls, this combo editor is Private, so only code inside this class can
    ''' reach it.
    ''' </summary>
    Private WithEvents cboDataList As Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexLabel18 As Framework.UI.JalnorexLabel
    Friend WithEvents btnSansho As Framework.UI.JalnorexButton
    Friend WithEvents txtTorikomuMotoFile As Framework.UI.JalnorexTextEditor
    Friend WithEvents optShoriChoice1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShoriChoice2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents btnItemSelect As Framework.UI.JalnorexButton
    Friend WithEvents lblKyuyoMonth As Framework.UI.JalnorexLabel
    Friend WithEvents lblMonth1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblMonth2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKai2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKai1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblFromat As Framework.UI.JalnorexLabel
    Friend WithEvents pnlShoriChoice As Framework.UI.JalnorexPanel
    Friend WithEvents optFormat1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFormat2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblKoteGuide As Framework.UI.JalnorexFixGuide
    Friend WithEvents lblShoyoKai As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoriChoice As Framework.UI.JalnorexLabel
    Friend WithEvents txtKyuyoMonthFrom As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKyuyoMonthTo As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShoyoKaiFrom As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShoyoKaiTo As Framework.UI.JalnorexTextEditor
    Friend WithEvents pnlFormatChoice As Framework.UI.JalnorexPanel
    Friend WithEvents optFormatChoice1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFormatChoice2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblFormatChoice As Framework.UI.JalnorexLabel

    Private mDS As NkyTextConvertShoriChoiceResultData
    Private mParams As NkyTextConvertShoriChoiceParamData
    Private Const EXTENSION_EXCEL As String = ".xls"                        'EXCELファイル拡張子
    Private Const EXTENSION_CSV As String = ".csv"                          'CSVファイル拡張子
    ''' <summary>
    ''' The field initializer runs at construction, before the constructor body, so the encoder is
    ''' ready for the form's first use.
    ''' </summary>
    Private mSjisEnc As Encoding = Encoding.GetEncoding("Shift_JIS")        'SJIS文字コード
    ''' <summary>
    ''' 65536 rows by 256 columns is the sheet size of the legacy .xls format named by
    ''' EXTENSION_EXCEL.
    ''' </summary>
    Private Const EXCEL_MAX_ROW As Integer = 65536                          '行数
    Private Const EXCEL_MAX_COL As Integer = 256                            '列数

    '社員表示順区分
    Private m_ShainHyojiJunKbn As String = String.Empty

    '特定適用事業所フラグ
    Private m_TokuteiTekiyoJigyoshoKbn As Boolean = False

    '月次区分データ
    Private m_TsukinKubunData As NkyTsukinKbnData = Nothing

    Private m_data As NkyTextConvertResultData

    '2021/03/10 Add Start
    '端末使用中メッセージのフラックを追加する
    Private IsTsukinKbnMsg As Boolean = False
    '2021/03/10 Add End

End Class
