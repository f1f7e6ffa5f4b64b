' Value object for one processing-category master record. It holds an internal ID, the owning
' subsystem ID, a subsystem-in-use flag, the applicable business-year range, a data version and a
' processing-status flag. Every property stores and returns its field unchanged, and nothing
' checks that FromJigyoNendo is not after ToJigyoNendo. ShoriKbnCollection looks these records up
' by SubSystemID in upper case. On a miss it returns a placeholder whose dates equal the default
' Date value, whose numbers are 0 and whose flags are False.
Imports System
''' <summary>
''' 処理区分マスタの値を返すためのValueObject
''' </summary>
''' <remarks></remarks>
Public Class ShoriKbnData
    Private m_NaibuID As Integer
    ''' <summary>
    ''' This is the only string field, so it is the only one left Nothing when unset.
    ''' ShoriKbnCollection calls ToUpper on it, so entries added there need a non-Nothing ID or the
    ''' lookup throws NullReferenceException.
    ''' </summary>
    Private m_SubSystemID As String
    Private m_SubSystemUseFlg As Boolean
    ''' <summary>
    ''' Both year bounds are full DateTime values, not year numbers; an unset bound is 0001-01-01 at
    ''' midnight.
    ''' </summary>
    Private m_FromJigyoNendo As DateTime
    Private m_ToJigyoNendo As DateTime
    Private m_DataVersion As Integer
    Private m_ShorijokyoKbn As Boolean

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
    ''' サブシステムIDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemID() As String
        Get
            Return Me.m_SubSystemID
        End Get
        Set(ByVal Value As String)
            Me.m_SubSystemID = Value
        End Set
    End Property

    ''' <summary>
    ''' サブシステム利用フラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemUseFlg() As Boolean
        Get
            Return Me.m_SubSystemUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_SubSystemUseFlg = Value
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
    ''' データバージョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataVersion() As Integer
        Get
            Return Me.m_DataVersion
        End Get
        Set(ByVal Value As Integer)
            Me.m_DataVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' 処理状況区分プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShorijokyoKbn() As Boolean
        Get
            Return Me.m_ShorijokyoKbn
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ShorijokyoKbn = Value
        End Set
    End Property
End Class
