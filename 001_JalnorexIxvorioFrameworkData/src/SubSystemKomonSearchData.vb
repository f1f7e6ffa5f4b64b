' Bundles the conditions for a subsystem-specific Komonsaki search: an internal ID, two date
' ranges, and a closing month and day. The first range is the applicable business year. The second
' is the business-year start date. Each range is a separate From/To DateTime pair, and neither is
' checked for order. All seven fields are value types, so an unset instance searches with ID 0,
' dates of 0001-01-01, and a month and day of 0.
Imports System

''' <summary>
''' サブシステム別事項先検索に使用するデータ
''' </summary>
''' <remarks></remarks>
Public Class SubSystemKomonSearchData
    Private m_NaibuID As Integer
    Private m_FromJigyoNendo As DateTime
    Private m_ToJigyoNendo As DateTime
    ''' <summary>
    ''' This pair is distinct from the FromJigyoNendo/ToJigyoNendo pair above. The setters keep all
    ''' four dates independent, so filling one pair leaves the other at its default.
    ''' </summary>
    Private m_FromBasicJigyoNendo As DateTime
    Private m_ToBasicJigyoNendo As DateTime
    ''' <summary>
    ''' Month and day are two plain Integers rather than one date. Nothing stops values such as
    ''' month 13, or day 31 in a 30-day month.
    ''' </summary>
    Private m_ShimebiMonth As Integer
    Private m_ShimebiDay As Integer

    ''' <summary>
    ''' 内部IDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NaibuID() As Integer
        Get
            Return Me.m_NaibuID
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaibuID = Value
        End Set
    End Property

    ''' <summary>
    ''' 適用事業年度from プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromJigyoNendo() As DateTime
        Get
            Return Me.m_FromJigyoNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 適用事業年度to プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToJigyoNendo() As DateTime
        Get
            Return Me.m_ToJigyoNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToJigyoNendo = Value
        End Set
    End Property


    ''' <summary>
    ''' 事業年度起算日from プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromBasicJigyoNendo() As DateTime
        Get
            Return m_FromBasicJigyoNendo
        End Get
        Set(ByVal Value As DateTime)
            m_FromBasicJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業年度起算日to プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToBasicJigyoNendo() As DateTime
        Get
            Return m_ToBasicJigyoNendo
        End Get
        Set(ByVal Value As DateTime)
            m_ToBasicJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 決算締日月プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShimebiMonth() As Integer
        Get
            Return Me.m_ShimebiMonth
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShimebiMonth = Value
        End Set
    End Property

    ''' <summary>
    ''' 決算締日日プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShimebiDay() As Integer
        Get
            Return Me.m_ShimebiDay
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShimebiDay = Value
        End Set
    End Property
End Class
