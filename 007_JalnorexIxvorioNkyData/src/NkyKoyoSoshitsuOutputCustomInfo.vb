' Holds the parts of one date as three separate strings, plus an era string and an Integer-keyed
' string dictionary, for one output request as a ResultData. The year, month and day strings are
' not checked against each other, so a combination such as day "31" with month "2" is kept as
' given. The era auto-property begins as String.Empty. The dictionary begins as Nothing until a
' caller assigns one, so readers must test it first.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 退職者雇用喪失届情報クラス
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyKoyoSoshitsuOutputCustomInfo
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
    ''' 個人番号&利用目的
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property MyNumberList() As Generic.Dictionary(Of Integer, String)
        Get
            ' The getter hands out the dictionary object held here, so a caller's additions and
            ' removals show up in this object. Adding a key that already exists throws
            ' ArgumentException.
            Return Me._MyNumberList
        End Get
        Set(ByVal Value As Generic.Dictionary(Of Integer, String))
            Me._MyNumberList = Value
        End Set
    End Property

#End Region

End Class
