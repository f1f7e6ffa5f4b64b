' Stores the settings a web menu works from: a user ID and password, flags for preferring an
' internet connection, auto login and browser display, and two login URLs. It has no behaviour
' beyond storage, and each property reads and writes one private field. The constructor sets every
' string to empty and every flag to False, so a new instance returns no Nothing from its string
' properties unless a caller assigns Nothing.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Webメニュー管理データクラス
''' </summary>
<ClassVersionAttribute("10.0.0")> _
Public Class WebMenuContextData

    Private _UserID As String           'ユーザID
    Private _Password As String         'パスワード
    Private _IsInternetConnect As Boolean   'インターネット接続優先フラグ
    Private _IsAutoLogin As Boolean         '自動ログインフラグ
    ''' <summary>
    ''' Both URLs are kept side by side, and nothing in this class picks one by IsAutoLogin, so the
    ''' caller must choose which one to use.
    ''' </summary>
    Private _AutoLoginUrl As String         'ログインURL
    Private _NonAutoLoginUrl As String      '非自動ログインURL
    Private _IsBrowserView As Boolean       'ブラウザ表示フラグ

    ''' <summary>
    ''' The defaults go through the property setters rather than the fields, so any check added to a
    ''' setter later also runs at construction.
    ''' </summary>
    Public Sub New()
        Me.UserID = ""
        Me.Password = ""
        Me.IsInternetConnect = False
        Me.IsAutoLogin = False
        Me.AutoLoginUrl = ""
        Me.NonAutoLoginUrl = ""
        Me.IsBrowserView = False
    End Sub

    ''' <summary>
    ''' ユーザID
    ''' </summary>
    Public Property UserID() As String
        Get
            Return Me._UserID
        End Get
        Set(ByVal Value As String)
            Me._UserID = Value
        End Set
    End Property

    ''' <summary>
    ''' パスワード
    ''' </summary>
    Public Property Password() As String
        Get
            Return Me._Password
        End Get
        Set(ByVal Value As String)
            Me._Password = Value
        End Set
    End Property

    ''' <summary>
    ''' インターネット接続優先フラグ
    ''' </summary>
    Public Property IsInternetConnect() As Boolean
        Get
            Return Me._IsInternetConnect
        End Get
        Set(ByVal Value As Boolean)
            Me._IsInternetConnect = Value
        End Set
    End Property

    ''' <summary>
    ''' 自動ログインフラグ
    ''' </summary>
    Public Property IsAutoLogin() As Boolean
        Get
            Return Me._IsAutoLogin
        End Get
        Set(ByVal Value As Boolean)
            Me._IsAutoLogin = Value
        End Set
    End Property

    ''' <summary>
    ''' 自動ログインURL
    ''' </summary>
    Public Property AutoLoginUrl() As String
        Get
            Return Me._AutoLoginUrl
        End Get
        Set(ByVal Value As String)
            Me._AutoLoginUrl = Value
        End Set
    End Property

    ''' <summary>
    ''' 非自動ログインURL
    ''' </summary>
    Public Property NonAutoLoginUrl() As String
        Get
            Return Me._NonAutoLoginUrl
        End Get
        Set(ByVal Value As String)
            Me._NonAutoLoginUrl = Value
        End Set
    End Property

    ''' <summary>
    ''' ブラウザ表示フラグ
    ''' </summary>
    Public Property IsBrowserView() As Boolean
        Get
            Return Me._IsBrowserView
        End Get
        Set(ByVal Value As Boolean)
            Me._IsBrowserView = Value
        End Set
    End Property

End Class
