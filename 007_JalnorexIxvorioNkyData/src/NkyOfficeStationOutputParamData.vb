''' <summary>
''' Carries the selection parameters for an output run: a Kobetsu string, a month and round number,
''' From/To bounds for three kinds of codes, and a list of KanriIDs. Each property simply stores and
''' returns its own field. No From/To pair is checked for order here. Integer fields start at 0,
''' string fields at Nothing, and the list starts empty.
''' </summary>
Public Class NkyOfficeStationOutputParamData
    Private m_kobetsu As String
    Public Property Kobetsu() As String
        Set(ByVal value As String)
            m_kobetsu = value
        End Set
        Get
            Return m_kobetsu
        End Get
    End Property

    ''' <summary>
    ''' The integer parameters are initialised to 0, so a caller that never sets them passes 0
    ''' rather than leaving them unspecified.
    ''' </summary>
    Private mKyuyoMonth As Integer = 0
    Public Property KyuyoMonth() As Integer
        Set(ByVal value As Integer)
            mKyuyoMonth = value
        End Set
        Get
            Return mKyuyoMonth
        End Get
    End Property

    Private mShoyoKai As Integer = 0
    Public Property ShoyoKai() As Integer
        Set(ByVal value As Integer)
            mShoyoKai = value
        End Set
        Get
            Return mShoyoKai
        End Get
    End Property

    Private mJigyoshoCodeFrom As Integer = 0
    Public Property JigyoshoCodeFrom() As Integer
        Set(ByVal value As Integer)
            mJigyoshoCodeFrom = value
        End Set
        Get
            Return mJigyoshoCodeFrom
        End Get
    End Property

    Private mJigyoshoCodeTo As Integer = 0
    Public Property JigyoshoCodeTo() As Integer
        Set(ByVal value As Integer)
            mJigyoshoCodeTo = value
        End Set
        Get
            Return mJigyoshoCodeTo
        End Get
    End Property

    ''' <summary>
    ''' The string bounds have no initialiser and read as Nothing when unset, unlike the integer
    ''' bounds above, which read as 0.
    ''' </summary>
    Private mBukaCodeFrom As String
    Public Property BukaCodeFrom() As String
        Set(ByVal value As String)
            mBukaCodeFrom = value
        End Set
        Get
            Return mBukaCodeFrom
        End Get
    End Property

    Private mBukaCodeTo As String
    Public Property BukaCodeTo() As String
        Set(ByVal value As String)
            mBukaCodeTo = value
        End Set
        Get
            Return mBukaCodeTo
        End Get
    End Property

    Private mShainCodeFrom As String
    Public Property ShainCodeFrom() As String
        Set(ByVal value As String)
            mShainCodeFrom = value
        End Set
        Get
            Return mShainCodeFrom
        End Get
    End Property

    Private mShainCodeTo As String
    Public Property ShainCodeTo() As String
        Set(ByVal value As String)
            mShainCodeTo = value
        End Set
        Get
            Return mShainCodeTo
        End Get
    End Property

    ''' <summary>
    ''' Starts as an empty ArrayList. The getter returns the live list, so callers can add IDs in
    ''' place. Being untyped, the list accepts elements of any type, and the setter can replace it
    ''' with another list or Nothing.
    ''' </summary>
    Private mKanriIDs As New System.Collections.ArrayList
    Public Property KanriIDs() As System.Collections.ArrayList
        Set(ByVal value As System.Collections.ArrayList)
            mKanriIDs = value
        End Set
        Get
            Return mKanriIDs
        End Get
    End Property

End Class
