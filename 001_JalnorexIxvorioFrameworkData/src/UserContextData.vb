' Holds the logged-in user's context. This covers the office code, the user, the current subsystem
' and its version, and the Komonsaki currently targeted. It also holds two mode flags, an
' online-help key, and the selected and login group IDs. The constructor gives every reference
' field except JimushoID a non-Nothing value. It creates a fresh UserData and KomonsakiSelectData
' with empty strings and zero or default dates, so nested reads such as User.UserID work right
' after construction. The getters hand back the live nested objects, so changes made through them
' alter this context. The setters replace those objects wholesale.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' ユーザの基本情報を保持するためのClass
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")> Public Class UserContextData
    Private m_JimushoID As String                               'ログイン情報の「事務所コード」
    Private m_User As UserData                                  'ログイン情報の「ユーザＩＤ」
    Private m_SubSystemID As String                             'ログイン情報の「サブシステムID」
    Private m_SubSystemVersion As Integer = 0                   'サブシステムバージョン
    Private m_Komonsaki As KomonsakiSelectData                  '審査事項先(現在対象としている審査事項先)
    Private m_IsKanendo As Boolean = False                      '完成年度システムか否か
    Private m_IsEtax As Boolean                                 '電子申告システムか利子所得等かを表すフラグ
    Private m_AuthKey As String                                 'オンラインヘルプ処理用のユーザーキー
    ''' <summary>
    ''' Kept as a String, unlike PermissionResultData.GroupID, which is an Integer; nothing in this
    ''' class converts between them.
    ''' </summary>
    Private m_GroupID As String                                 '選択されたグループID・表示名
    ''' <summary>
    ''' Kept apart from GroupID, so the group chosen later can differ from the one used at login.
    ''' Both start as empty strings.
    ''' </summary>
    Private m_LoginGroupID As String                            'ログイングループID

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' GroupKbn of the new UserData is not set here, so it stays Nothing while UserID and
        ' Password start as empty strings.
        m_User = New UserData
        m_User.UserID = ""
        m_User.Password = ""

        '2011.02.27 AID依存解消
        m_User.IsAdminiPermission = False
        m_User.IsKomonsakiUser = False
        ' This repeats the field initialiser's 0. The m_IsKanendo assignment below likewise
        ' repeats its = False initialiser, so the result is the same either way.
        m_SubSystemVersion = 0
        '2011.02.08 Aid依存解消
        m_SubSystemID = ""
        ' The placeholder Komonsaki has an empty ID and internal ID 0. Both of its year bounds are
        ' #12:00:00 AM#, whose date part is 0001-01-01, the default Date value.
        m_Komonsaki = New KomonsakiSelectData
        m_Komonsaki.KomonsakiID = ""
        m_Komonsaki.NaibuID = 0
        m_Komonsaki.Name = ""
        m_Komonsaki.FromJigyoNendo = #12:00:00 AM#
        m_Komonsaki.ToJigyoNendo = #12:00:00 AM#
        m_IsKanendo = False
        m_IsEtax = False
        m_AuthKey = ""
        m_GroupID = ""
        m_LoginGroupID = ""

    End Sub

    ''' <summary>
    ''' ユーザープロパティ
    ''' </summary>
    ''' <value>ユーザーデータ</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property User() As UserData
        Get
            Return Me.m_User
        End Get
        Set(ByVal Value As UserData)
            ' Assigning Nothing here is accepted. After that, nested reads such as User.UserID
            ' throw NullReferenceException.
            Me.m_User = Value
        End Set
    End Property

    ''' <summary>
    ''' サブシステムバージョンプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemVersion() As Integer
        Get
            Return Me.m_SubSystemVersion
        End Get
        Set(ByVal Value As Integer)
            Me.m_SubSystemVersion = Value
        End Set
    End Property

    ''' <summary>
    ''' 審査事項先プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Komonsaki() As KomonsakiSelectData
        Get
            Return Me.m_Komonsaki
        End Get
        Set(ByVal Value As KomonsakiSelectData)
            ' Replacing the object means the empty placeholder built by the constructor is no
            ' longer referenced by this context.
            Me.m_Komonsaki = Value
        End Set
    End Property

    ''' <summary>
    ''' 完成年度システムか否かを設定・取得する為のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsKanendo() As Boolean
        Get
            Return Me.m_IsKanendo
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsKanendo = Value
        End Set
    End Property


    ''' <summary>
    ''' サブシステムIDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>2011.02.07 AID依存解消　サブシステムIDを追加</remarks>
    Public Property SubSystemID() As String
        Get
            Return Me.m_SubSystemID
        End Get
        Set(ByVal Value As String)
            Me.m_SubSystemID = Value
        End Set
    End Property


    ''' <summary>
    ''' ログインした際の事務所コードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>2011.02.07 AID依存解消　内部IDではなく事務所コード自体を格納する</remarks>
    Public Property JimushoID() As String
        Get
            Return Me.m_JimushoID
        End Get
        Set(ByVal Value As String)
            Me.m_JimushoID = Value
        End Set
    End Property


    ''' <summary>
    ''' 電子申告システムか利子所得等か表すフラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsEtax() As Boolean
        Get
            Return m_IsEtax
        End Get
        Set(ByVal Value As Boolean)
            m_IsEtax = Value
        End Set
    End Property

    ''' <summary>
    ''' オンラインヘルプ処理用のユーザーキープロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AuthKey() As String
        Get
            Return m_AuthKey
        End Get
        Set(ByVal Value As String)
            m_AuthKey = Value
        End Set
    End Property

    ''' <summary>
    ''' 選択されたグループID・表示名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupID() As String
        Get
            Return m_GroupID
        End Get
        Set(ByVal Value As String)
            m_GroupID = Value
        End Set
    End Property
    Public Property LoginGroupID() As String
        Get
            Return m_LoginGroupID
        End Get
        Set(ByVal Value As String)
            m_LoginGroupID = Value
        End Set
    End Property

End Class
