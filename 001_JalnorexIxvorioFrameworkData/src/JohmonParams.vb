''' <summary>
'''引数+戻り値
''' </summary>
''' <remarks></remarks>
Public Class JohmonParams

#Region "メンバー"
    ''' <summary>
    ''' None of these fields is initialized, so the strings and the array start as Nothing, the
    ''' Integer settings start at 0 and SilentBeep starts as False.
    ''' </summary>
    Private m_Mode As String
    Private m_SilentBeep As Boolean
    Private m_CaptureTimeout As Integer
    Private m_SecurityLevel As Integer
    Private m_FingerveinsData() As FingerveinsData
    ''' <summary>
    ''' The Return-prefixed members form the output half of this object; they stay Nothing until
    ''' something writes results back into the same instance.
    ''' </summary>
    Private m_ReturnCD As String
    Private m_ReturnMsg As String
    Private m_ReturnUserID As String
    Private m_ReturnPassword As String
    Private m_ReturnFingerveins As String
#End Region

#Region "プロパティ"

    Public Property Mode() As String
        Get
            Return m_Mode
        End Get
        Set(ByVal Value As String)
            Me.m_Mode = Value
        End Set
    End Property

    Public Property SilentBeep() As Boolean
        Get
            Return m_SilentBeep
        End Get
        Set(ByVal Value As Boolean)
            Me.m_SilentBeep = Value
        End Set
    End Property
    ''' <summary>
    ''' Any Integer is kept as given; 0 is simply the default, and nothing here checks the range or
    ''' the unit.
    ''' </summary>
    Public Property CaptureTimeout() As Integer
        Get
            Return m_CaptureTimeout
        End Get
        Set(ByVal Value As Integer)
            Me.m_CaptureTimeout = Value
        End Set
    End Property

    ''' <summary>
    ''' SecurityLevel likewise takes any Integer without validation.
    ''' </summary>
    Public Property SecurityLevel() As Integer
        Get
            Return m_SecurityLevel
        End Get
        Set(ByVal Value As Integer)
            Me.m_SecurityLevel = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter and setter pass the array reference through unchanged, so the caller and this
    ''' object share the same elements.
    ''' </summary>
    Public Property FingerveinsData() As FingerveinsData()
        Get
            Return m_FingerveinsData
        End Get
        Set(ByVal Value As FingerveinsData())
            Me.m_FingerveinsData = Value
        End Set
    End Property

    Public Property ReturnCD() As String
        Get
            Return m_ReturnCD
        End Get
        Set(ByVal Value As String)
            Me.m_ReturnCD = Value
        End Set
    End Property

    Public Property ReturnMsg() As String
        Get
            Return m_ReturnMsg
        End Get
        Set(ByVal Value As String)
            Me.m_ReturnMsg = Value
        End Set
    End Property

    ''' <summary>
    ''' Read back exactly as last set; no link to the input values is kept here.
    ''' </summary>
    Public Property ReturnUserID() As String
        Get
            Return m_ReturnUserID
        End Get
        Set(ByVal Value As String) 
            Me.m_ReturnUserID = Value
        End Set
    End Property

    Public Property ReturnPassword() As String
        Get
            Return m_ReturnPassword
        End Get
        Set(ByVal Value As String)
            Me.m_ReturnPassword = Value
        End Set
    End Property

    Public Property ReturnFingerveins() As String
        Get
            Return m_ReturnFingerveins
        End Get
        Set(ByVal Value As String)
            Me.m_ReturnFingerveins = Value
        End Set
    End Property

#End Region

End Class
