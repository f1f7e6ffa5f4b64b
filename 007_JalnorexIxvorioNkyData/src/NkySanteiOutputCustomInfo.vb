' Carries output options and submission-date parts as flags, strings, an integer-to-string
' dictionary and a date, written by one caller and read by another. Each property only stores and
' returns its field, with no validation or conversion, so ranges and formats are whatever the
' setter supplies. Fields left unset keep their type defaults: 0 for integers, False for booleans,
' Nothing for most strings and the dictionary, and Date.MinValue for the date.
Option Strict on
Option Explicit on
Imports System.Collections.Generic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>取込帳票独自情報用データ</summary>
<ClassVersion("12.1.0")> _
Public Class NkySanteiOutputCustomInfo
    Inherits ResultData


    ''' <summary>事業所ページ改行フラグ</summary>
    Private jigyoshoPageFlg As Integer

    ''' <summary>提出日</summary>
    Private teishutsuBi_Year As String
    ''' <summary>
    ''' Year, month and day are kept as separate strings and start as Nothing, unlike the era field,
    ''' which starts as String.Empty.
    ''' </summary>
    Private teishutsuBi_Month As String
    Private teishutsuBi_Day As String

    ''' <summary>照会先情報改行フラグ</summary>
    Private komonsakiInfoFlg As Integer

    ''' <summary>特例月見込額使用フラグ</summary>
    Private m_TokureiYokugetsu As Boolean = False
    ''' <summary>標準報酬改訂月印字位置フラグ</summary>
    Private m_hyojyunHosyuFlg As Boolean = False
    ''' <summary>複数ページ改行フラグ</summary>
    Private m_MultiPageFlg As Boolean = False


    ''' <summary>
    ''' 事業所ページ改行フラグ
    ''' </summary>
    Public Property JigyoshoPageFlgValue() As Integer
        Get
            ' Integer flag with no range check, so an unset value reads as 0.
            Return Me.jigyoshoPageFlg
        End Get
        Set(ByVal Value As Integer)
            Me.jigyoshoPageFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' 照会先情報改行フラグ
    ''' </summary>
    Public Property komonsakiInfoFlgValue() As Integer
        Get
            Return Me.komonsakiInfoFlg
        End Get
        Set(ByVal Value As Integer)
            Me.komonsakiInfoFlg = Value
        End Set
    End Property

    ''' <summary>提出日（和暦）</summary>
    Private _TeishutsuBiEra As String = String.Empty
    ''' <summary>
    ''' 提出日（和暦）
    ''' </summary>
    Public Property TeishutsuBiEra() As String
        Get
            ' Returns String.Empty, not Nothing, when never set.
            Return Me._TeishutsuBiEra
        End Get
        Set(ByVal value As String)
            Me._TeishutsuBiEra = value
        End Set
    End Property

    ''' <summary>
    ''' 提出日（年）
    ''' </summary>
    Public Property TeishutsuBiYear() As String
        Get
            ' Returns Nothing until set, and nothing ties it to the era or to a valid year.
            Return teishutsuBi_Year
        End Get
        Set(ByVal Value As String)
            teishutsuBi_Year = Value
        End Set
    End Property

    ''' <summary>
    ''' 提出日（月）
    ''' </summary>
    Public Property TeishutsuBiMonth() As String
        Get
            Return teishutsuBi_Month
        End Get
        Set(ByVal Value As String)
            teishutsuBi_Month = Value
        End Set
    End Property

    ''' <summary>
    ''' 提出日（日）
    ''' </summary>
    Public Property TeishutsuBiDay() As String
        Get
            Return teishutsuBi_Day
        End Get
        Set(ByVal Value As String)
            teishutsuBi_Day = Value
        End Set
    End Property

    ''' <summary>
    ''' 特例月見込額使用フラグ
    ''' </summary>
    Public Property TokureiYokugetsu() As Boolean
        Get
            ' Assigning to the property name sets the getter's result, the same as Return.
            TokureiYokugetsu = Me.m_TokureiYokugetsu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_TokureiYokugetsu = Value
        End Set
    End Property

    ''' <summary>
    ''' 標準報酬改訂月印字位置フラグ
    ''' </summary>
    Public Property HyojyunHosyuFlg() As Boolean
        Get
            HyojyunHosyuFlg = Me.m_hyojyunHosyuFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_hyojyunHosyuFlg = Value
        End Set
    End Property

    ''' <summary>マイナンバー出力区分</summary>
    Private _MyNumberKbn As Integer
    ''' <summary>
    ''' マイナンバー出力区分
    ''' </summary>
    Public Property MyNumberKbn() As Integer
        Get
            ' Integer code with no range check, so an unset value reads as 0.
            Return Me._MyNumberKbn
        End Get
        Set(ByVal value As Integer)
            Me._MyNumberKbn = value
        End Set
    End Property

    ''' <summary>マイナンバーリスト</summary>
    Private _MyNumberList As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' マイナンバーリスト
    ''' </summary>
    Public Property MyNumberList() As Dictionary(Of Integer, String)
        Get
            ' Nothing until a dictionary is assigned, so readers must check before indexing. Once
            ' set, the same instance is shared with the caller, and later edits on either side
            ' show through.
            Return Me._MyNumberList
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            Me._MyNumberList = value
        End Set
    End Property
    ''' <summary>70才判定日</summary>
    Private _Age70Judge As Date
    ''' <summary>
    ''' 70才判定日
    ''' </summary>
    Public Property Age70Judge() As Date
        Get
            ' Reads as Date.MinValue (1/1/0001) when never set.
            Return Me._Age70Judge
        End Get
        Set(ByVal value As Date)
            Me._Age70Judge = value
        End Set
    End Property

    ''' <summary>
    ''' 複数ページ改行フラグ
    ''' </summary>
    Public Property MultiPageFlg() As Boolean
        Get
            ' Defaults to False, like the other two boolean flags.
            MultiPageFlg = Me.m_MultiPageFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MultiPageFlg = Value
        End Set
    End Property

End Class
