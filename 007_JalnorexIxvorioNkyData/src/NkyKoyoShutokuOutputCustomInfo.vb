' Carries three date-part strings, an era string and an Integer-keyed string dictionary for one
' output request as a ResultData. The year, month and day are separate strings in their own
' fields, so no date validation happens here; a month of "13" is stored as given. The era value is
' an auto-property starting as String.Empty. The dictionary starts as Nothing, so readers must
' check for Nothing before using it.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 雇用取得情報クラス
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyKoyoShutokuOutputCustomInfo
    Inherits Framework.Data.ResultData

#Region "プロパティ"
    ''' <summary>
    ''' 提出日 年
    ''' </summary>
    Private teishutsuBi_Year As String
    ''' <summary>
    ''' 提出日 月
    ''' </summary>
    Private teishutsuBi_Month As String
    ''' <summary>
    ''' 提出日 日
    ''' </summary>
    Private teishutsuBi_Day As String
    ''' <summary>
    ''' 提出日(年号)
    ''' </summary>
    Public Property TeishutsuBiEra() As String = String.Empty
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 個人番号&利用目的
    ''' </summary>
    ''' ------------------------------------------------------------
    Private _MyNumberList As Generic.Dictionary(Of Integer, String) = Nothing

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 提出日 年
    ''' </summary>
    Public Property TeishutsuBiYear() As String
        Get
            Return teishutsuBi_Year
        End Get
        Set(ByVal value As String)
            teishutsuBi_Year = value
        End Set
    End Property

    ''' <summary>
    ''' 提出日 月
    ''' </summary>
    Public Property TeishutsuBiMonth() As String
        Get
            Return teishutsuBi_Month
        End Get
        Set(ByVal value As String)
            teishutsuBi_Month = value
        End Set
    End Property

    ''' <summary>
    ''' 提出日 日
    ''' </summary>
    Public Property TeishutsuBiDay() As String
        Get
            Return teishutsuBi_Day
        End Get
        Set(ByVal value As String)
            teishutsuBi_Day = value
        End Set
    End Property

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 個人番号&利用目的データ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property MyNumberList() As Generic.Dictionary(Of Integer, String)
        Get
            ' Returns the stored dictionary itself, so entries a caller adds or removes through
            ' this getter change this object's contents. Calling Add with a key that is already
            ' present throws ArgumentException.
            Return Me._MyNumberList
        End Get
        Set(ByVal Value As Generic.Dictionary(Of Integer, String))
            Me._MyNumberList = Value
        End Set
    End Property

#End Region

End Class
