''' <summary>
''' メッセージ情報クラス
''' </summary>
''' <remarks></remarks>
Public Class MessageInfoData

#Region "メンバー"

    ''' <summary>
    ''' メッセージID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MessageID As String

    ''' <summary>
    ''' メッセージレベル
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MessageLevel As MessageLevel

    ''' <summary>
    ''' メッセージタイトル
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MessageTitle As String

    ''' <summary>
    ''' メッセージ内容
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MessageContents As String

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' メッセージIDの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MessageID() As String
        Get
            ' All four fields start unset: the strings are Nothing and MessageLevel is its
            ' zero value.
            Return Me.m_MessageID
        End Get
        Set(ByVal Value As String)
            Me.m_MessageID = Value
        End Set
    End Property

    ''' <summary>
    ''' メッセージレベル
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MessageLevel() As MessageLevel
        Get
            ' The property shares its name with its type MessageLevel. Inside this class that
            ' name refers to the property, so use the qualified type name there.
            Return Me.m_MessageLevel
        End Get
        Set(ByVal Value As MessageLevel)
            Me.m_MessageLevel = Value
        End Set
    End Property

    ''' <summary>
    ''' メッセージタイトルの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MessageTitle() As String
        Get
            Return Me.m_MessageTitle
        End Get
        Set(ByVal Value As String)
            Me.m_MessageTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' メッセージ内容の取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MessageContents() As String
        Get
            ' Contents are stored as given, with no substitution done here.
            Return Me.m_MessageContents
        End Get
        Set(ByVal Value As String)
            Me.m_MessageContents = Value
        End Set
    End Property

#End Region

End Class
