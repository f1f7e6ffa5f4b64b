''' <summary>
''' 事業年度情報クラス
''' </summary>
''' <remarks></remarks>
Public Class NendoData

#Region "メンバ"

    ''' <summary>
    ''' The Basic range is the only date pair without a UseFlg companion; both of its bounds start
    ''' at DateTime.MinValue, the default for an uninitialized DateTime.
    ''' </summary>
    Private m_FromBasicNendo As DateTime
    Private m_ToBasicNendo As DateTime
    ''' <summary>
    ''' From here on the fields come in ten groups of three, one group per abbreviation: a UseFlg
    ''' Boolean followed by a From and a To DateTime. All flags start False and all dates start at
    ''' DateTime.MinValue.
    ''' </summary>
    Private m_ZaiUseFlg As Boolean
    ''' <summary>
    ''' The class does not check that From is on or before To, so a reversed or unset range is
    ''' stored as it is.
    ''' </summary>
    Private m_FromZaiNendo As DateTime
    Private m_ToZaiNendo As DateTime
    ''' <summary>
    ''' Flags and dates are independent: setting HtsUseFlg to False leaves FromHtsNendo and
    ''' ToHtsNendo unchanged, so readers should test the flag first.
    ''' </summary>
    Private m_HtsUseFlg As Boolean
    Private m_FromHtsNendo As DateTime
    Private m_ToHtsNendo As DateTime
    Private m_KusUseFlg As Boolean
    Private m_FromKusNendo As DateTime
    Private m_ToKusNendo As DateTime
    Private m_JgsUseFlg As Boolean
    Private m_FromJgsNendo As DateTime
    Private m_ToJgsNendo As DateTime
    Private m_GskUseFlg As Boolean
    Private m_FromGskNendo As DateTime
    Private m_ToGskNendo As DateTime
    Private m_HcsUseFlg As Boolean
    Private m_FromHcsNendo As DateTime
    Private m_ToHcsNendo As DateTime
    Private m_NenUseFlg As Boolean
    Private m_FromNenNendo As DateTime
    Private m_ToNenNendo As DateTime
    Private m_KktUseFlg As Boolean
    Private m_FromKktNendo As DateTime
    Private m_ToKktNendo As DateTime
    Private m_KojUseFlg As Boolean
    Private m_FromKojNendo As DateTime
    Private m_ToKojNendo As DateTime
    Private m_ShzUseFlg As Boolean
    Private m_FromShzNendo As DateTime
    Private m_ToShzNendo As DateTime

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Every property is a plain getter and setter; none derives a value from another or clamps
    ''' dates.
    ''' </summary>
    Public Property FromBasicNendo() As DateTime
        Get
            Return Me.m_FromBasicNendo
        End Get
        Set(ByVal Value As DateTime)
            ' Stored exactly as given, including the time-of-day part of the DateTime.
            Me.m_FromBasicNendo = Value
        End Set
    End Property

    Public Property ToBasicNendo() As DateTime
        Get
            Return Me.m_ToBasicNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToBasicNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Only reports the stored flag; it does not look at FromZaiNendo or ToZaiNendo.
    ''' </summary>
    Public Property ZaiUseFlg() As Boolean
        Get
            Return Me.m_ZaiUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ZaiUseFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' A range that was never set reads as DateTime.MinValue at both ends, which callers can test
    ''' to tell an unset range from a real one.
    ''' </summary>
    Public Property FromZaiNendo() As DateTime
        Get
            Return Me.m_FromZaiNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromZaiNendo = Value
        End Set
    End Property

    Public Property ToZaiNendo() As DateTime
        Get
            Return Me.m_ToZaiNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToZaiNendo = Value
        End Set
    End Property

    Public Property HtsUseFlg() As Boolean
        Get
            Return Me.m_HtsUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_HtsUseFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' The Hts range bounds share the flag's caveat: they are meaningful only insofar as callers
    ''' set them together with the flag.
    ''' </summary>
    Public Property FromHtsNendo() As DateTime
        Get
            Return Me.m_FromHtsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromHtsNendo = Value
        End Set
    End Property

    Public Property ToHtsNendo() As DateTime
        Get
            Return Me.m_ToHtsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToHtsNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' KusUseFlg being True does not guarantee that the Kus range was filled in; the class sets
    ''' neither in response to the other.
    ''' </summary>
    Public Property KusUseFlg() As Boolean
        Get
            Return Me.m_KusUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_KusUseFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' As with the other ranges, a From later than its To is accepted without error.
    ''' </summary>
    Public Property FromKusNendo() As DateTime
        Get
            Return Me.m_FromKusNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromKusNendo = Value
        End Set
    End Property

    Public Property ToKusNendo() As DateTime
        Get
            Return Me.m_ToKusNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKusNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' The same pattern holds for Jgs: the flag first, then its From and To bounds.
    ''' </summary>
    Public Property JgsUseFlg() As Boolean
        Get
            Return Me.m_JgsUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_JgsUseFlg = Value
        End Set
    End Property

    Public Property FromJgsNendo() As DateTime
        Get
            Return Me.m_FromJgsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromJgsNendo = Value
        End Set
    End Property

    Public Property ToJgsNendo() As DateTime
        Get
            Return Me.m_ToJgsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToJgsNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' GskUseFlg defaults to False, so an instance whose flags were never set reports every
    ''' subsystem as unused.
    ''' </summary>
    Public Property GskUseFlg() As Boolean
        Get
            Return Me.m_GskUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_GskUseFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning DateTime.MinValue here makes the bound indistinguishable from one that was never
    ''' set.
    ''' </summary>
    Public Property FromGskNendo() As DateTime
        Get
            Return Me.m_FromGskNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromGskNendo = Value
        End Set
    End Property

    Public Property ToGskNendo() As DateTime
        Get
            Return Me.m_ToGskNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToGskNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Hcs flag, independent of the Hcs range below.
    ''' </summary>
    Public Property HcsUseFlg() As Boolean
        Get
            Return Me.m_HcsUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_HcsUseFlg = Value
        End Set
    End Property

    Public Property FromHcsNendo() As DateTime
        Get
            Return Me.m_FromHcsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromHcsNendo = Value
        End Set
    End Property

    Public Property ToHcsNendo() As DateTime
        Get
            Return Me.m_ToHcsNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToHcsNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Nen flag; reading it has no side effects and never changes the date fields.
    ''' </summary>
    Public Property NenUseFlg() As Boolean
        Get
            Return Me.m_NenUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NenUseFlg = Value
        End Set
    End Property

    ''' <summary>
    ''' Returned as last stored; it can never be Nothing because DateTime is a value type.
    ''' </summary>
    Public Property FromNenNendo() As DateTime
        Get
            Return Me.m_FromNenNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromNenNendo = Value
        End Set
    End Property

    Public Property ToNenNendo() As DateTime
        Get
            Return Me.m_ToNenNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToNenNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' The Kkt flag and range follow the same rules: no defaults beyond False and
    ''' DateTime.MinValue, and no validation.
    ''' </summary>
    Public Property KktUseFlg() As Boolean
        Get
            Return Me.m_KktUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_KktUseFlg = Value
        End Set
    End Property

    Public Property FromKktNendo() As DateTime
        Get
            Return Me.m_FromKktNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromKktNendo = Value
        End Set
    End Property

    Public Property ToKktNendo() As DateTime
        Get
            Return Me.m_ToKktNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKktNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Koj flag, stored as given.
    ''' </summary>
    Public Property KojUseFlg() As Boolean
        Get
            Return Me.m_KojUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_KojUseFlg = Value
        End Set
    End Property

    Public Property FromKojNendo() As DateTime
        Get
            Return Me.m_FromKojNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromKojNendo = Value
        End Set
    End Property

    Public Property ToKojNendo() As DateTime
        Get
            Return Me.m_ToKojNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToKojNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' Shz closes the ten groups; adding another subsystem means adding one more field triple and
    ''' its three properties in the same pattern.
    ''' </summary>
    Public Property ShzUseFlg() As Boolean
        Get
            Return Me.m_ShzUseFlg
        End Get
        Set(ByVal Value As Boolean)
            Me.m_ShzUseFlg = Value
        End Set
    End Property

    Public Property FromShzNendo() As DateTime
        Get
            Return Me.m_FromShzNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_FromShzNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' The last bound, like every other, is returned unchanged from its field.
    ''' </summary>
    Public Property ToShzNendo() As DateTime
        Get
            Return Me.m_ToShzNendo
        End Get
        Set(ByVal Value As DateTime)
            Me.m_ToShzNendo = Value
        End Set
    End Property

#End Region

End Class
