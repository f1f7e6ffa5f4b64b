''' <summary>
''' ひろばログイン情報クラス
''' </summary>
''' <remarks></remarks>
Public Class HirobaLoginData

#Region "メンバー"

    ''' <summary>
    ''' Both credentials start as empty strings rather than Nothing, so a fresh instance can be read
    ''' and compared without a null check; the setters still accept Nothing.
    ''' </summary>
    Private m_HirobaUserID As String = ""
    Private m_HirobaPassword As String = ""
    ''' <summary>
    ''' A new instance starts as NotMember, so membership must be set explicitly before it reads as
    ''' anything else.
    ''' </summary>
    Private m_HirobaMember As FwkConst.HirobaMember = FwkConst.HirobaMember.NotMember

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ユーザーID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HirobaUserID() As String
        Get
            Return Me.m_HirobaUserID
        End Get
        Set(ByVal Value As String)
            Me.m_HirobaUserID = Value
        End Set
    End Property

    ''' <summary>
    ''' パスワード
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HirobaPassword() As String
        Get
            Return Me.m_HirobaPassword
        End Get
        Set(ByVal Value As String)
            ' Stores the value as given, with no transformation.
            Me.m_HirobaPassword = Value
        End Set
    End Property

    ''' <summary>
    ''' 会員設定
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HirobaMemberSetting() As FwkConst.HirobaMember
        Get
            ' Returns whatever enum value was last set.
            Return Me.m_HirobaMember
        End Get
        Set(ByVal Value As FwkConst.HirobaMember)
            Me.m_HirobaMember = Value
        End Set
    End Property

#End Region

End Class
