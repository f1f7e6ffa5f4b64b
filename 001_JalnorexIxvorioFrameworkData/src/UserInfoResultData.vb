''' <summary>
''' ユーザー情報を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class UserInfoResultData
    ''' <summary>
    ''' This class does not inherit ResultData, so it carries no Code or Message property.
    ''' </summary>
    Private m_JimushoID As String                           '事務所コード
    Private m_UserID As String                              'ユーザーID
    ''' <summary>
    ''' The password string is stored and returned exactly as assigned; nothing in this class clears
    ''' it.
    ''' </summary>
    Private m_Password As String                            'パスワード
    ''' <summary>
    ''' UserName and UserNameRyakusyo are independent. Nothing derives the short name from the full
    ''' one, so either may be set without the other.
    ''' </summary>
    Private m_UserName As String                            '氏名
    Private m_UserNameRyakusyo As String                    '氏名略称
    ''' <summary>
    ''' The same permission is named IsAdminiPermission in UserData and AdminiPermission in
    ''' UserSetteiData. No code here copies values between these classes.
    ''' </summary>
    Private m_AdminiPermission As Boolean                   '全事務所権限
    ''' <summary>
    ''' FuncPermissionFlg and KomonsakiPermissionFlg mirror the like-named properties of
    ''' UserSetteiData and default to False when unset.
    ''' </summary>
    Private m_FuncPermissionFlg As Boolean                  '機能権限設定フラグ
    Private m_KomonsakiPermissionFlg As Boolean             '小門先権限設定フラグ
    ''' <summary>
    ''' A Boolean, so only two form modes can be expressed; False is also the unset value.
    ''' </summary>
    Private m_FormMode As Boolean                           'フォームモード

    ''' <summary>
    ''' 事務所コードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JimushoID() As String
        Get
            Return Me.m_JimushoID
        End Get
        Set(ByVal Value As String)
            ' The setter accepts any string, including Nothing or an empty code, with no format
            ' check on the office code.
            Me.m_JimushoID = Value
        End Set
    End Property

    ''' <summary>
    ''' ユーザーIDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserID() As String
        Get
            Return Me.m_UserID
        End Get
        Set(ByVal Value As String)
            ' The ID is stored untrimmed and in its given case. Code that matches it against other
            ' IDs gets exactly the text that was assigned.
            Me.m_UserID = Value
        End Set
    End Property

    ''' <summary>
    ''' パスワードプロパティ
    ''' </summary>
    ''' <value></value>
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
    ''' 氏名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserName() As String
        Get
            Return Me.m_UserName
        End Get
        Set(ByVal Value As String)
            Me.m_UserName = Value
        End Set
    End Property

    ''' <summary>
    ''' 氏名略称プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserNameRyakusyo() As String
        Get
            Return Me.m_UserNameRyakusyo
        End Get
        Set(ByVal Value As String)
            Me.m_UserNameRyakusyo = Value
        End Set
    End Property


    ''' <summary>
    ''' 全事務所権限プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AdminiPermission() As Boolean
        Get
            Return Me.m_AdminiPermission
        End Get
        Set(ByVal Value As Boolean)
            Me.m_AdminiPermission = Value
        End Set
    End Property

    ''' <summary>
    ''' 機能権限設定フラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FuncPermissionFlg() As Boolean
        Get
            Return Me.m_FuncPermissionFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FuncPermissionFlg = Value
        End Set
    End Property


    ''' <summary>
    ''' 小門先権限設定フラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiPermissionFlg() As Boolean
        Get
            Return Me.m_KomonsakiPermissionFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_KomonsakiPermissionFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' フォームモードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FormMode() As Boolean
        Get
            Return Me.m_FormMode
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FormMode = Value
        End Set
    End Property

End Class
