' Extends the framework's user context with business values (a business date, a business start
' date, a visited party's postal code, addresses and phone, and internal IDs for the previous two
' years), each held in a private field behind a plain pass-through property. SetUserContext copies
' the framework-level settings from another UserContextData into this instance: office and fiscal
' flags, subsystem and authorisation values, user credentials and permissions, and the current
' Komonsaki context. It writes into the User and Komonsaki objects that this instance already
' holds, one member at a time, so both objects must exist before it runs. The business fields
' added here are not set by that copy, so callers fill them separately.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 内容 : 業務ユーザーコンテキスト
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyUserContextData
    Inherits UserContextData

#Region "メンバー変数"

    ''' <summary>業務日付</summary>
    Private gyomuDatePara As System.DateTime
    ''' <summary>事業開始日</summary>
    Private jigyoStartYmdPara As String
    ''' <summary>訪問先郵便番号</summary>
    Private komonsakiZipCodePara As String
    ''' <summary>訪問先住所1</summary>
    Private komonsakiAddress1Para As String
    ''' <summary>訪問先住所2</summary>
    Private komonsakiAddress2Para As String
    ''' <summary>訪問先電話番号1</summary>
    Private komonsakiTel1Para As String
    ''' <summary>前年度内部ID</summary>
    Private zennenNaibuIDPara As Integer
    ''' <summary>前々年度内部ID（2年前）</summary>
    Private zenZennenNaibuIDPara As Integer

#End Region

#Region "パラメータプロパティ"

    ''' <summary>
    ''' 業務日付
    ''' </summary>
    Public Property GyomuDate() As Date
        Get
            ' Returns the stored value as is; if it was never set, this is Date.MinValue, the
            ' default for System.DateTime, so an unset date cannot be told apart from that value.
            Return gyomuDatePara
        End Get
        Set(ByVal value As Date)
            gyomuDatePara = value
        End Set
    End Property

    ''' <summary>
    ''' 事業開始日
    ''' </summary>
    Public Property JigyoStartYmd() As String
        Get
            ' Kept as a String with no format check, and Nothing until it is assigned.
            Return jigyoStartYmdPara
        End Get
        Set(ByVal value As String)
            jigyoStartYmdPara = value
        End Set
    End Property
    ''' <summary>
    ''' 訪問先郵便番号
    ''' </summary>
    Public Property KomonsakiZipCode() As String
        Get
            Return komonsakiZipCodePara
        End Get

        Set(ByVal value As String)
            ' None of the string setters validate, trim or normalise, so whatever the caller
            ' passes, including Nothing or an empty string, is stored unchanged.
            komonsakiZipCodePara = value
        End Set
    End Property

    ''' <summary>
    ''' 訪問先住所1
    ''' </summary>
    Public Property KomonsakiAddress1() As String
        Get
            Return komonsakiAddress1Para
        End Get

        Set(ByVal value As String)
            komonsakiAddress1Para = value
        End Set
    End Property

    ''' <summary>
    ''' 訪問先住所2
    ''' </summary>
    Public Property KomonsakiAddress2() As String
        Get
            Return komonsakiAddress2Para
        End Get

        Set(ByVal value As String)
            komonsakiAddress2Para = value
        End Set
    End Property

    ''' <summary>
    ''' 訪問先電話番号1
    ''' </summary>
    Public Property KomonsakiTel1() As String
        Get
            Return komonsakiTel1Para
        End Get

        Set(ByVal value As String)
            komonsakiTel1Para = value
        End Set
    End Property

    ''' <summary>
    ''' 前年度内部ID
    ''' </summary>
    ''' <returns>zennenNaibuIDPara</returns>
    Public Property ZennenNaibuID() As Integer
        Get
            ' Defaults to 0 when it was never assigned, and nothing here checks that it refers to
            ' an existing record.
            Return zennenNaibuIDPara
        End Get
        Set(ByVal value As Integer)
            zennenNaibuIDPara = value
        End Set
    End Property

    ''' <summary>
    ''' 前々年度内部ID（2年前）
    ''' </summary>
    ''' <returns>zenZennenNaibuIDPara</returns>
    Public Property ZenZennenNaibuID() As Integer
        Get
            ' Set independently of ZennenNaibuID and Komonsaki.NaibuID; nothing here derives one
            ' from another.
            Return zenZennenNaibuIDPara
        End Get
        Set(ByVal value As Integer)
            zenZennenNaibuIDPara = value
        End Set
    End Property

#End Region

#Region "SetUserContext"

    ''' <summary>
    ''' 内容：フレームワークユーザーコンテキストを設定します
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    Public Sub SetUserContext(ByVal usercontext As UserContextData)
        '自治体管理
        JimushoID = usercontext.JimushoID
        ' usercontext is read with no Nothing check, so a Nothing argument throws on the first
        ' assignment.
        IsKanendo = usercontext.IsKanendo

        '共通システム管理
        SubSystemID = usercontext.SubSystemID
        SubSystemVersion = usercontext.SubSystemVersion
        ' Members are copied one by one, so any member of UserContextData not listed in this
        ' method keeps its earlier value in this instance.
        AuthKey = usercontext.AuthKey
        GroupID = usercontext.GroupID
        LoginGroupID = usercontext.LoginGroupID

        'ユーザー管理
        User.UserID = usercontext.User.UserID
        ' Assigns into this instance's existing User object rather than replacing it, so both this
        ' User and usercontext.User must be non-Nothing.
        User.Password = usercontext.User.Password
        User.IsAdminiPermission = usercontext.User.IsAdminiPermission
        User.IsKomonsakiUser = usercontext.User.IsKomonsakiUser
        User.GroupKbn = usercontext.User.GroupKbn

        'コンテキスト管理
        'コンテキスト管理は事業コンテキストのため参照不要時は″0″か″なし″を設定します
        Komonsaki.KomonsakiID = usercontext.Komonsaki.KomonsakiID                           '訪問先ID
        ' As with User, both Komonsaki objects must already exist; values meant to be ignored are
        ' expected to arrive already set to 0 or none.
        Komonsaki.NaibuID = usercontext.Komonsaki.NaibuID                                   '内部ID
        Komonsaki.Name = usercontext.Komonsaki.Name                                         '氏名
        Komonsaki.FromJigyoNendo = usercontext.Komonsaki.FromJigyoNendo                     '開始年度
        Komonsaki.ToJigyoNendo = usercontext.Komonsaki.ToJigyoNendo                         '終了年度
        Komonsaki.FromBasicJigyoNendo = usercontext.Komonsaki.FromBasicJigyoNendo           '事業開始年度
        Komonsaki.ToBasicJigyoNendo = usercontext.Komonsaki.ToBasicJigyoNendo               '事業終了年度
        Komonsaki.Kubun = usercontext.Komonsaki.Kubun                                       '区分
        Komonsaki.BusinessKbn = usercontext.Komonsaki.BusinessKbn                           '業務区分
        Komonsaki.MultiSelect = usercontext.Komonsaki.MultiSelect                           '複数選択
        Komonsaki.GroupNumber = usercontext.Komonsaki.GroupNumber                           'グループ番号
        Komonsaki.IsKomonsakiChange = usercontext.Komonsaki.IsKomonsakiChange               '訪問先変更フラグ
        Komonsaki.ShimebiMonth = usercontext.Komonsaki.ShimebiMonth                         '支給締日（月）
        ' This is the last member copied; GyomuDate through ZenZennenNaibuID stay as the caller
        ' last set them.
        Komonsaki.ShimebiDay = usercontext.Komonsaki.ShimebiDay                             '支給締日（日）
    End Sub

#End Region

End Class
