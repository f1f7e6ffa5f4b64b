''' <summary>
''' Carries the two keys for removing a link: an Integer internal ID and a String ID. Neither field
''' has an initializer, so the Integer reads as 0 and the String as Nothing until they are set.
''' </summary>
Public Class YurikagoRenkeiDeleteData
    Private m_RenkeiNaibiID As Integer
    Private m_RenkeiKomonsakiID As String

    ''' <summary>
    ''' 連携内部ID
    ''' </summary>
    Public Property RenkeiNaibiID() As Integer
        Get
            Return m_RenkeiNaibiID
        End Get
        Set(ByVal value As Integer)
            m_RenkeiNaibiID = value
        End Set
    End Property

    ''' <summary>
    ''' 連携後見サービスID
    ''' </summary>
    Public Property RenkeiKomonsakiID() As String
        Get
            Return m_RenkeiKomonsakiID
        End Get
        Set(ByVal value As String)
            m_RenkeiKomonsakiID = value
        End Set
    End Property
End Class
