''' <summary>
''' Carries help settings as three independent values with no logic: a namespace string, a context
''' string and a system flag. A new instance holds Nothing, Nothing and False.
''' </summary>
Public Class HelpData

    Private m_HelpNamespace As String
    Private m_Helpcontext As String
    Private m_IsSystem As Boolean

    Public Property HelpNamespace() As String
        Get
            Return Me.m_HelpNamespace
        End Get
        Set(ByVal Value As String)
            Me.m_HelpNamespace = Value
        End Set
    End Property

    Public Property Helpcontext() As String
        Get
            Return Me.m_Helpcontext
        End Get
        Set(ByVal Value As String)
            Me.m_Helpcontext = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag, False until it is set.
    ''' </summary>
    Public Property IsSystem() As Boolean
        Get
            Return Me.m_IsSystem
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsSystem = Value

        End Set
    End Property
End Class
