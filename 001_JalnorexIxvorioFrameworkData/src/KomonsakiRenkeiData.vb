''' <summary>
''' 顧問先連携情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiRenkeiData

#Region "メンバー"

    ''' <summary>
    ''' Without initializers, the strings start as Nothing and IsUpdateTime starts as False.
    ''' </summary>
    Private m_KomonsakiID As String
    Private m_YurikagoClientNo As String
    ''' <summary>
    ''' Both enum fields start at the underlying value 0 of their enum types, whichever member, if
    ''' any, that value corresponds to.
    ''' </summary>
    Private m_KomonsakiRenkeiStatus As FwkConst.KomonsakiRenkeiStatus
    Private m_UpdateKbn As FwkConst.KomonsakiRenkeiUpdateKbn
    Private m_IsUpdateTime As Boolean

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiID() As String
        Get
            ' Returned as last set, or Nothing for a new instance.
            Return Me.m_KomonsakiID
        End Get
        Set(ByVal Value As String)
            Me.m_KomonsakiID = Value
        End Set
    End Property

    Public Property YurikagoClientNo() As String
        Get
            Return Me.m_YurikagoClientNo
        End Get
        Set(ByVal Value As String)
            Me.m_YurikagoClientNo = Value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any value of the enum type, including values that are not named members, since no
    ''' check is made.
    ''' </summary>
    Public Property KomonsakiRenkeiStatus() As FwkConst.KomonsakiRenkeiStatus
        Get
            Return Me.m_KomonsakiRenkeiStatus
        End Get
        Set(ByVal Value As FwkConst.KomonsakiRenkeiStatus)
            Me.m_KomonsakiRenkeiStatus = Value
        End Set
    End Property

    Public Property UpdateKbn() As FwkConst.KomonsakiRenkeiUpdateKbn
        Get
            Return Me.m_UpdateKbn
        End Get
        Set(ByVal Value As FwkConst.KomonsakiRenkeiUpdateKbn)
            Me.m_UpdateKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain flag that does nothing by itself; it only records a choice for the code that reads it.
    ''' </summary>
    Public Property IsUpdateTime() As Boolean
        Get
            Return Me.m_IsUpdateTime
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsUpdateTime = Value
        End Set
    End Property

#End Region

End Class
