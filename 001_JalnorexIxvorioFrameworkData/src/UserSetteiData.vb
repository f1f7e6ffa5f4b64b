' Value object used to create or edit a user's settings. It carries both the user ID before the
' change (MotoUserID) and after it (UserID), so one object can describe a rename; nothing here
' checks whether the two differ. It also holds the names, the login password, the accounting
' system kind as a FwkConst.ZaiSystemKbn value, and two permission flags. Further fields cover a
' Komonsaki-user flag, a network login account and password, an internal ID, and a DataSet of
' further settings. Every property stores and returns its field unchanged. Unset strings and the
' DataSet stay Nothing, flags stay False, and InternalID stays 0.
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' ユーザー設定用のValueObject
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.2")> _
Public Class UserSetteiData
    Private m_AdminiPermission As Boolean
    ''' <summary>
    ''' Holds the ID before the edit. Compared with UserID, it shows whether the edit renames the
    ''' user, though this class performs no such comparison.
    ''' </summary>
    Private m_MotoUserID As String
    Private m_UserID As String
    Private m_UserName As String                          '氏名
    Private m_UserNameRyakusyo As String                  '氏名略称
    Private m_Password As String
    ''' <summary>
    ''' Typed as the FwkConst.ZaiSystemKbn enumeration. An unset field therefore holds that
    ''' enumeration's value 0, whether or not a member is defined for 0.
    ''' </summary>
    Private m_KeiriSystemKbn As FwkConst.ZaiSystemKbn     '経理システム区分
    ''' <summary>
    ''' Both permission flags default to False and are independent of AdminiPermission; nothing here
    ''' turns one off when another is set.
    ''' </summary>
    Private m_FuncPermissionFlg As Boolean                '機能毎権限設定フラグ
    Private m_KomonsakiPermissionFlg As Boolean           '審査事項先権限設定フラグ
    ''' <summary>
    ''' A Boolean here, whereas UserData expresses the same idea as IsKomonsakiUser.
    ''' </summary>
    Private m_KomonsakiUserKbn As Boolean                 '審査事項先ユーザ区分
    ''' <summary>
    ''' The network login account and password are separate from UserID and Password. Each pair is
    ''' stored without any link to the other.
    ''' </summary>
    Private m_WindowsAccount As String                    'ﾈｯﾄﾜｰｸﾛｸﾞｲﾝアカウント
    Private m_WindowsPassword As String                   'ﾈｯﾄﾜｰｸﾛｸﾞｲﾝパスワード
    ''' <summary>
    ''' Defaults to 0 and is never derived from UserID or MotoUserID in this class.
    ''' </summary>
    Private m_InternalID As Integer
    ''' <summary>
    ''' The DataSet reference is stored and returned as is, not copied. Changes made through the
    ''' getter therefore affect this object's settings too.
    ''' </summary>
    Private m_UserSetteiDs As DataSet                     'ユーザー設定用のDataセット


    ''' <summary>
    ''' 経理システム区分プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KeiriSystemKbn() As FwkConst.ZaiSystemKbn
        Get
            Return Me.m_KeiriSystemKbn
        End Get
        Set(ByVal Value As FwkConst.ZaiSystemKbn)
            Me.m_KeiriSystemKbn = Value
        End Set
    End Property


    ''' <summary>
    ''' 機能毎権限設定フラグプロパティ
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
    ''' 審査事項先権限設定フラグプロパティ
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
    ''' 審査事項先ユーザ区分プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiUserKbn() As Boolean
        Get
            Return Me.m_KomonsakiUserKbn
        End Get
        Set(ByVal Value As Boolean)
            Me.m_KomonsakiUserKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' ネットワークログインアカウント プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property WindowsAccount() As String
        Get
            Return Me.m_WindowsAccount
        End Get
        Set(ByVal Value As String)
            Me.m_WindowsAccount = Value
        End Set
    End Property

    ''' <summary>
    ''' ネットワークログインパスワード プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property WindowsPassword() As String
        Get
            Return Me.m_WindowsPassword
        End Get
        Set(ByVal Value As String)
            Me.m_WindowsPassword = Value
        End Set
    End Property

    ''' <summary>
    ''' 全事務所権限設定用のプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AdminiPermission() As Boolean
        Get
            Return Me.m_AdminiPermission
        End Get
        Set(ByVal value As Boolean)
            Me.m_AdminiPermission = value
        End Set
    End Property

    ''' <summary>
    ''' 変更前のユーザーIDを格納するプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MotoUserID() As String
        Get
            Return Me.m_MotoUserID
        End Get
        Set(ByVal Value As String)
            ' The setter stores the value even when it equals UserID or is Nothing.
            Me.m_MotoUserID = value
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
            Me.m_UserID = value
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
    ''' パスワードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property

    ''' <summary>
    ''' 内部IDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InternalID() As Integer
        Get
            Return m_InternalID
        End Get
        Set(ByVal Value As Integer)
            m_InternalID = Value
        End Set
    End Property

    ''' <summary>
    ''' ユーザー設定用のDsプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserSetteiDs() As DataSet
        Get
            Return Me.m_UserSetteiDs
        End Get
        Set(ByVal value As DataSet)
            Me.m_UserSetteiDs = value
        End Set
    End Property
End Class
