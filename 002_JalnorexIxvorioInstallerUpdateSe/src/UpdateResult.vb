''' <summary>
''' Holds the outcome of UpdateCheck: rCode, where the shown code sets 0 or -3, and msg, the
''' explanation text; both start as 0 and empty.
''' </summary>
Public Class UpdateResult
    Private m_rCode As Integer = 0
    Private m_msg As String = ""

    Public Property rCode() As Integer
        Get
            Return m_rCode
        End Get
        Set(ByVal Value As Integer)
            m_rCode = Value
        End Set
    End Property
    Public Property msg() As String
        Get
            Return m_msg
        End Get
        Set(ByVal Value As String)
            m_msg = Value
        End Set
    End Property
End Class
