''' <summary>
''' システム情報を返すクラス
''' </summary>
''' <remarks></remarks>
Public Class SystemInfoResultData
    ''' <summary>
    ''' This class does not inherit ResultData, unlike most result classes in this library, so it
    ''' carries no end code or message.
    ''' </summary>
    Private m_SubSystemID As String                         'サブシステムID
    Private m_SubSystemName As String                       'サブシステム名
    ''' <summary>
    ''' Defaults to False, so an instance whose producer never sets it reads as a non-trial
    ''' subsystem.
    ''' </summary>
    Private m_TrialFlg As Boolean                           '体験版フラグ
    ''' <summary>
    ''' No upper or lower bound is enforced here; 0 is both the default and a value a producer may
    ''' set.
    ''' </summary>
    Private m_LicenseCount As Integer                       'ライセンス処理件数
    ''' <summary>
    ''' FromKigen and ToKigen form the validity period as two independent DateTime values. No check
    ''' keeps From on or before To, and unset bounds are 0001-01-01.
    ''' </summary>
    Private m_FromKigen As DateTime                         '有効期限from
    Private m_ToKigen As DateTime                           '有効期限to
    ''' <summary>
    ''' The number is only stored. Nothing in this class sorts by it, and two subsystems may hold
    ''' the same number.
    ''' </summary>
    Private m_SortNumber As Integer                     'ソートナンバー

    ''' <summary>
    ''' サブシステムIDプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemID() As String
        Get
            Return Me.m_SubSystemID
        End Get
        Set(ByVal Value As String)
            Me.m_SubSystemID = Value
        End Set
    End Property

    ''' <summary>
    ''' サブシステム名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemName() As String
        Get
            Return Me.m_SubSystemName
        End Get
        Set(ByVal Value As String)
            Me.m_SubSystemName = Value
        End Set
    End Property

    ''' <summary>
    ''' 体験版フラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TrialFlg() As Boolean
        Get
            Return Me.m_TrialFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_TrialFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' ライセンス処理件数プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property LicenseCount() As Integer
        Get
            Return Me.m_LicenseCount
        End Get
        Set(ByVal Value As Integer)
            Me.m_LicenseCount = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期限(From)プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromKigen() As DateTime
        Get
            Return Me.m_FromKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromKigen = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期限(To)プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToKigen() As DateTime
        Get
            Return Me.m_ToKigen
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKigen = Value
        End Set
    End Property

    ''' <summary>
    ''' ソートナンバープロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SortNumber() As Integer
        Get
            Return Me.m_SortNumber
        End Get
        Set(ByVal Value As Integer)
            Me.m_SortNumber = Value
        End Set
    End Property

End Class
