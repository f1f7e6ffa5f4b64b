''' <summary>
''' 印字位置の値を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class PrintPositionData
    ''' <summary>
    ''' ClassName and FormName are stored as given with no check. The class declares no constructor,
    ''' so both stay Nothing until set.
    ''' </summary>
    Private m_ClassName As String
    Private m_FormName As String
    ''' <summary>
    ''' The group code is kept as a String exactly as assigned; no parsing or trimming happens here.
    ''' </summary>
    Private m_GroupCode As String
    ''' <summary>
    ''' The five Umu flags are independent Booleans, each False by default. Nothing here forces
    ''' exactly one of them on, so one position record may enable several form variants or none.
    ''' </summary>
    Private m_TeishutsuUmu As Boolean
    Private m_HikaeUmu As Boolean
    Private m_JumenUmu As Boolean
    ''' <summary>
    ''' Etc1Umu and Etc2Umu are stored and returned exactly like the other flags; this class gives
    ''' them no further meaning.
    ''' </summary>
    Private m_Etc1Umu As Boolean
    Private m_Etc2Umu As Boolean

    ''' <summary>
    ''' クラス名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ClassName() As String
        Get
            Return Me.m_ClassName
        End Get
        Set(ByVal Value As String)
            ' No trimming or case change happens on assignment, so any comparison against this
            ' name elsewhere depends on the exact text stored.
            Me.m_ClassName = Value
        End Set
    End Property

    ''' <summary>
    ''' フォーム名プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FormName() As String
        Get
            Return Me.m_FormName
        End Get
        Set(ByVal Value As String)
            Me.m_FormName = Value
        End Set
    End Property

    ''' <summary>
    ''' グループコードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupCode() As String
        Get
            Return Me.m_GroupCode
        End Get
        Set(ByVal Value As String)
            Me.m_GroupCode = Value
        End Set
    End Property

    ''' <summary>
    ''' 提出文プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TeishutsuUmu() As Boolean
        Get
            Return Me.m_TeishutsuUmu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_TeishutsuUmu = Value
        End Set
    End Property

    ''' <summary>
    ''' 控え用フォームプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HikaeUmu() As Boolean
        Get
            Return Me.m_HikaeUmu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_HikaeUmu = Value
        End Set
    End Property

    ''' <summary>
    ''' １面用フォームプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property JumenUmu() As Boolean
        Get
            Return Me.m_JumenUmu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_JumenUmu = Value
        End Set
    End Property

    ''' <summary>
    ''' その他１用フォームプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Etc1Umu() As Boolean
        Get
            Return Me.m_Etc1Umu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Etc1Umu = Value
        End Set
    End Property

    ''' <summary>
    ''' その他２用フォームプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Etc2Umu() As Boolean
        Get
            Return Me.m_Etc2Umu
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Etc2Umu = Value
        End Set
    End Property
End Class
