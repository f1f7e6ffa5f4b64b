' Carries the settings for one report output run: the submission date split into era, year, month
' and day strings, an establishment code range given as start and end codes, and personal-number
' output settings. Every member is a plain stored value with no validation or cross-check. Empty,
' Nothing or reversed range values therefore pass unchanged to whatever reads them.
Option Strict Off
Option Explicit On 

Imports System.Collections.Generic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社会保険総失帳票出力のカスタム情報クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("12.1.0")> _
Public Class NkyShahoSoshitsuOutputCustomInfo

#Region "変数名一覧"
    ''' <summary>
    ''' Date parts are kept as separate strings, so a value such as "07" keeps its leading zero, and
    ''' nothing checks the day against the month.
    ''' </summary>
    Dim teishutsuBi_Year As String
    Dim teishutsuBi_Month As String
    Dim teishutsuBi_Day As String

    ''' <summary>
    ''' Start and end of the establishment code range. Nothing enforces that From is at most To, or
    ''' that either one is set.
    ''' </summary>
    Dim jigyoshoCodeFromField As String
    Dim jigyoshoCodeToField As String

    ''' <summary>
    ''' 帳票作成日年号
    ''' </summary>
    Public Property TeishutsuBiEra As String = String.Empty

#End Region

#Region "パブリックプロパティ"
    ''' <summary>
    ''' 帳票作成日年号
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TeishutsuBiYear() As String
        Get
            Return teishutsuBi_Year
        End Get
        Set(ByVal value As String)
            teishutsuBi_Year = value
        End Set
    End Property

    ''' <summary>
    ''' 帳票作成日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TeishutsuBiMonth() As String
        Get
            Return teishutsuBi_Month
        End Get
        Set(ByVal value As String)
            teishutsuBi_Month = value
        End Set
    End Property

    ''' <summary>
    ''' 帳票作成日
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TeishutsuBiDay() As String
        Get
            Return teishutsuBi_Day
        End Get
        Set(ByVal value As String)
            teishutsuBi_Day = value
        End Set
    End Property

    ''' <summary>
    ''' 事業所コード（開始）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JigyoshoFrom() As String
        Get
            ' Returns Nothing until set, because the backing field has no initializer, unlike
            ' TeishutsuBiEra, which starts as an empty string.
            Return jigyoshoCodeFromField
        End Get
        Set(ByVal value As String)
            jigyoshoCodeFromField = value
        End Set
    End Property

    ''' <summary>
    ''' 事業所コード（終了）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JigyoshoTo() As String
        Get
            Return jigyoshoCodeToField
        End Get
        Set(ByVal value As String)
            jigyoshoCodeToField = value
        End Set
    End Property

    ''' <summary>
    ''' 個人番号の出力区分を返します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MyNumberKbn As Integer

    ''' <summary>
    ''' 出力対象の個人番号を返します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MyNumberList As Dictionary(Of Integer, String) = Nothing
#End Region
End Class
