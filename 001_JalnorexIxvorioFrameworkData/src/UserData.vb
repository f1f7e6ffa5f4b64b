' Represents one user as five properties: an ID, a password, an all-offices permission flag, a
' Komonsaki-user flag and a group kind. No constructor is declared, so a bare instance has Nothing
' strings and False flags. UserContextData's constructor sets the ID and password to empty strings
' and both flags to False, but leaves GroupKbn Nothing. Every value is stored and returned
' unchanged.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' ユーザーを表すClass
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")> Public Class UserData
    Private m_UserID As String                              'ユーザID
    Private m_Password As String                            'パスワード
    ''' <summary>
    ''' The two flags are independent. Nothing stops a user from having both the all-offices
    ''' permission and the Komonsaki-user flag set.
    ''' </summary>
    Private m_IsAdminiPermission As Boolean                 '全事務所権限保持者情報
    Private m_IsKomonsakiUser As Boolean                    '審査事項先ユーザー情報
    ''' <summary>
    ''' Stored as a String, so group kinds are compared as text by whatever reads them; this class
    ''' applies no case folding or trimming.
    ''' </summary>
    Private m_GroupKbn As String                            '所属しているグループ区分

    ''' <summary>
    ''' ユーザーIDプロパティ
    ''' </summary>
    ''' <value>ユーザーID</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserID() As String
        Get
            Return Me.m_UserID
        End Get
        Set(ByVal Value As String)
            Me.m_UserID = Value
        End Set
    End Property

    ''' <summary>
    ''' パスワードプロパティ
    ''' </summary>
    ''' <value>パスワード</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Password() As String
        Get
            Return Me.m_Password
        End Get
        Set(ByVal Value As String)
            Me.m_Password = Value
        End Set
    End Property

    ''' <summary>
    ''' 全事務所権限保持者かどうかの情報プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsAdminiPermission() As Boolean
        Get
            Return Me.m_IsAdminiPermission
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsAdminiPermission = Value
        End Set
    End Property

    ''' <summary>
    ''' 審査事項先ユーザーかどうかの情報プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsKomonsakiUser() As Boolean
        Get
            Return Me.m_IsKomonsakiUser
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsKomonsakiUser = value
        End Set
    End Property

    ''' <summary>
    ''' 所属しているグループの区分プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupKbn() As String
        Get
            Return Me.m_GroupKbn
        End Get
        Set(ByVal Value As String)
            Me.m_GroupKbn = Value
        End Set
    End Property
End Class
