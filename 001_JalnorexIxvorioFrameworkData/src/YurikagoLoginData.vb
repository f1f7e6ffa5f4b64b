''' <summary>
''' ゆりかごログインオブジェクト
''' </summary>
Public Class YurikagoLoginData
    ''' <summary>
    ''' The field initializers run in the implicit default constructor, so a new instance starts
    ''' with empty strings, NotMember and RenkeiNashi, which reads as not joined and not linked
    ''' without any setup call.
    ''' </summary>
    Private m_YurikagoUserID As String = ""
    Private m_YurikagoPassword As String = ""
    Private m_YurikagoMember As FwkConst.YurikagoMember = FwkConst.YurikagoMember.NotMember

    ''' <summary>
    ''' This second group of link credentials and link kind is independent of the first, because
    ''' each property writes only its own field, so setting one group leaves the other unchanged.
    ''' </summary>
    Private m_KomonsakiRenkeiID As String = ""
    Private m_KomonsakiRenkeiPassword As String = ""
    Private m_KomonsakiRenkeiKbn As FwkConst.JimushoRenkeiKbn = FwkConst.JimushoRenkeiKbn.RenkeiNashi


    ''' <summary>
    ''' ゆりかごユーザID
    ''' </summary>
    Public Property YurikagoUserID() As String
        Get
            Return m_YurikagoUserID
        End Get
        Set(ByVal value As String)
            m_YurikagoUserID = value
        End Set
    End Property

    ''' <summary>
    ''' ゆりかごパスワード
    ''' </summary>
    Public Property YurikagoPassword() As String
        Get
            Return m_YurikagoPassword
        End Get
        Set(ByVal value As String)
            m_YurikagoPassword = value
        End Set
    End Property

    ''' <summary>
    ''' ゆりかご会員設定
    ''' </summary>
    Public Property YurikagoMemberSetting() As FwkConst.YurikagoMember
        Get
            ' The property name YurikagoMemberSetting differs from its field m_YurikagoMember, so
            ' search for both names when tracing where membership is read or written.
            Return m_YurikagoMember
        End Get
        Set(ByVal value As FwkConst.YurikagoMember)
            m_YurikagoMember = value
        End Set
    End Property

    ''' <summary>
    ''' 後見人業務連携ID
    ''' </summary>
    Public Property KomonsakiRenkeiID() As String
        Get
            Return m_KomonsakiRenkeiID
        End Get
        Set(ByVal value As String)
            m_KomonsakiRenkeiID = value
        End Set
    End Property

    ''' <summary>
    ''' 後見人業務連携パスワード
    ''' </summary>
    Public Property KomonsakiRenkeiPassword() As String
        Get
            Return m_KomonsakiRenkeiPassword
        End Get
        Set(ByVal value As String)
            m_KomonsakiRenkeiPassword = value
        End Set
    End Property

    ''' <summary>
    ''' 事務所連携区分
    ''' </summary>
    Public Property KomonsakiRenkeiKbn() As FwkConst.JimushoRenkeiKbn
        Get
            ' The value type is FwkConst.JimushoRenkeiKbn, not an enum named after Komonsaki, so
            ' compare it against that enum's members, such as RenkeiNashi.
            Return m_KomonsakiRenkeiKbn
        End Get
        Set(ByVal value As FwkConst.JimushoRenkeiKbn)
            m_KomonsakiRenkeiKbn = value
        End Set
    End Property
End Class
