''' <summary>
''' Pairs an update kind with an ID, both kept as strings. Neither field is initialized, so both
''' read as Nothing until assigned, and any string is accepted as the update kind.
''' </summary>
Public Class YurikagoUpdateData
    Private m_UpdateKbn As String
    Private m_KomonsakiID As String

    ''' <summary>
    ''' 更新区分
    ''' </summary>
    Public Property UpdateKbn() As String
        Get
            Return m_UpdateKbn
        End Get
        Set(ByVal value As String)
            m_UpdateKbn = value
        End Set
    End Property

    ''' <summary>
    ''' 後見人ID
    ''' </summary>
    Public Property KomonsakiID() As String
        Get
            Return m_KomonsakiID
        End Get
        Set(ByVal value As String)
            m_KomonsakiID = value
        End Set
    End Property
End Class
