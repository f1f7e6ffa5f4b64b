Option Strict Off
Option Explicit On 

Imports System.Collections.Generic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社保資格取得出力のカスタム情報クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("12.1.0")> _
Public Class NkyShahoShutokuOutputCustomInfo

#Region "変数名一覧"
    ''' <summary>
    ''' 事業所コード（開始）
    ''' </summary>
    ''' <remarks></remarks>
    Dim strJigyoshoCodeFrom As String

    ''' <summary>
    ''' 事業所コード（終了）
    ''' </summary>
    ''' <remarks></remarks>
    Dim strJigyoshoCodeTo As String

    ''' <summary>
    ''' 帳票作成日
    ''' </summary>
    ''' <remarks></remarks>
    Dim teishutsuBi_Year As String
    ''' <summary>
    ''' 帳票作成日Month
    ''' </summary>
    ''' <remarks></remarks>
    Dim teishutsuBi_Month As String
    ''' <summary>
    ''' 帳票作成日Day
    ''' </summary>
    ''' <remarks></remarks>
    Dim teishutsuBi_Day As String

    ''' <summary>
    ''' デフォルト年号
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
            ' Returns Nothing until set, because the backing field has no initializer, while
            ' TeishutsuBiEra starts as an empty string. Year, month and day are kept as separate
            ' strings, and nothing here checks that they form a real date.
            Return teishutsuBi_Year
        End Get
        Set(ByVal value As String)
            ' Any string is accepted, including Nothing and an empty string.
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
            ' Returns Nothing until set. The start and end codes are stored as given, and nothing
            ' in this class requires both ends or compares them.
            Return strJigyoshoCodeFrom
        End Get
        Set(ByVal value As String)
            strJigyoshoCodeFrom = value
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
            Return strJigyoshoCodeTo
        End Get
        Set(ByVal value As String)
            strJigyoshoCodeTo = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False, which is the value of the uninitialised Boolean field below.
    ''' </summary>
    Public Property KumiaiAddressOutputKbn() As Boolean
        Get
            Return _KumiaiAddressOutputKbn
        End Get
        Set(ByVal value As Boolean)
            _KumiaiAddressOutputKbn = value
        End Set
    End Property
    Private _KumiaiAddressOutputKbn As Boolean

    ''' <summary>
    ''' 個人番号の出力区分を返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MyNumberKbn As Integer
    
    ''' <summary>
    ''' 出力対象の個人番号を返します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MyNumberList As Dictionary(Of Integer, String) = Nothing
#End Region


End Class
