' Two data holders, both derived from ResultData, carry values between layers with no logic of
' their own: each getter returns exactly what its setter last stored. The first class groups three
' output datasets of one type, one per period (current year, base year, previous business year),
' and gives each period a Boolean flag and a From/To date pair; it also carries salary settings
' (first payment month, closing day, payment-count code) and two String codes. The second class
' pairs a basic-info object with a DataSet. Neither class validates, defaults or links its values,
' so callers must fill every property they later read.
Option Strict On
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 「扶養所得確認表」（PAPNO.10446 扶養所得拡大額）出力データ
''' </summary>
Public Class NkyShotokuKakudaiOutputResultData

    Inherits ResultData

#Region " メンバー変数 "

    ''' <summary>当年度の「扶養所得確認表」（PAPNO.10446 扶養所得拡大額）出力対象データセット</summary>
    Private m_TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs As CNkyShotokuKakudaiOutputMeisaiData

    ''' <summary>基準年度の「扶養所得確認表」（PAPNO.10446 扶養所得拡大額）出力対象データセット</summary>
    Private m_KijunNendoNkyShotokuKakudaiOutputMeisaiDs As CNkyShotokuKakudaiOutputMeisaiData

    ''' <summary>前事業年度の「扶養所得確認表」（PAPNO.10446 扶養所得拡大額）出力対象データセット</summary>
    Private m_ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs As CNkyShotokuKakudaiOutputMeisaiData

    ''' <summary>出力データ区分</summary>
    Private m_OutputDataKbn As String

    ''' <summary>当年度 個人法人区分</summary>
    Private m_TekiyoNendoHojinKojinKbn As Boolean

    ''' <summary>当年度 表示(開始)</summary>
    Private m_FromTekiyoNendo As Date

    ''' <summary>当年度 表示（終了)</summary>
    Private m_ToTekiyoNendo As Date

    ''' <summary>基準年度 個人法人区分</summary>
    Private m_KijunNendoHojinKojinKbn As Boolean

    ''' <summary>基準年度 表示(開始)</summary>
    Private m_FromKijunNendo As Date

    ''' <summary>基準年度 表示（終了)</summary>
    Private m_ToKijunNendo As Date

    ''' <summary>前年度 事業年度 個人法人区分</summary>
    Private m_ZenNendoHojinKojinKbn As Boolean

    ''' <summary>前年度 事業年度 表示(開始)</summary>
    Private m_FromZenNendo As Date

    ''' <summary>前年度 事業年度 表示（終了)</summary>
    Private m_ToZenNendo As Date

    ''' <summary>【画面<－>DB】給与・賞与　支給月　初月</summary>
    Private m_KyuyoShikyuFirstMonth As Integer

    ''' <summary>【画面<－>DB】所得確認表（税務用）データ区分</summary>
    Private m_kazeiDataKbn As String

    ''' <summary>【DB->ワーク】給与・賞与　締日</summary>
    Private m_KyuyoShimebi As Integer

    ''' <summary>【DB->ワーク】給与・賞与 支払回数区分</summary>
    Private m_KyuyoShiharaiKbn As String
#End Region

#Region " プロパティ "

    ''' <summary>
    ''' The three dataset properties share one type and differ only by period: this one is the
    ''' current year, the next the base year and the third the previous business year, so a caller
    ''' must set each one it intends to read.
    ''' </summary>
    Public Property TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs() As CNkyShotokuKakudaiOutputMeisaiData
        Get
            Return Me.m_TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs
        End Get
        Set(ByVal value As CNkyShotokuKakudaiOutputMeisaiData)
            Me.m_TekiyoNendoNkyShotokuKakudaiOutputMeisaiDs = value
        End Set
    End Property

    Public Property KijunNendoNkyShotokuKakudaiOutputMeisaiDs() As CNkyShotokuKakudaiOutputMeisaiData
        Get
            Return Me.m_KijunNendoNkyShotokuKakudaiOutputMeisaiDs
        End Get
        Set(ByVal value As CNkyShotokuKakudaiOutputMeisaiData)
            Me.m_KijunNendoNkyShotokuKakudaiOutputMeisaiDs = value
        End Set
    End Property

    Public Property ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs() As CNkyShotokuKakudaiOutputMeisaiData
        Get
            Return Me.m_ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs
        End Get
        Set(ByVal value As CNkyShotokuKakudaiOutputMeisaiData)
            Me.m_ZenJigyoNendoNkyShotokuKakudaiOutputMeisaiDs = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as any String, Nothing included, with no check against a list of codes; code that
    ''' branches on this value must agree on its meanings with code that sets it.
    ''' </summary>
    Public Property OutputDataKbn() As String
        Get
            Return m_OutputDataKbn
        End Get
        Set(ByVal Value As String)
            m_OutputDataKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Each period has the same trio: this Boolean flag plus a From and To date. A flag never set
    ''' reads False, so False cannot tell an explicit choice from a missing one.
    ''' </summary>
    Public Property TekiyoNendoHojinKojinKbn() As Boolean
        Get
            Return Me.m_TekiyoNendoHojinKojinKbn
        End Get
        Set(ByVal value As Boolean)
            Me.m_TekiyoNendoHojinKojinKbn = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing checks that the From date precedes the To date. A date never set reads as the Date
    ''' default, 1/1/0001 00:00, not as Nothing.
    ''' </summary>
    Public Property FromTekiyoNendo() As Date
        Get
            Return Me.m_FromTekiyoNendo
        End Get
        Set(ByVal value As Date)
            Me.m_FromTekiyoNendo = value
        End Set
    End Property

    Public Property ToTekiyoNendo() As Date
        Get
            Return Me.m_ToTekiyoNendo
        End Get
        Set(ByVal value As Date)
            Me.m_ToTekiyoNendo = value
        End Set
    End Property

    ''' <summary>
    ''' Base-year counterpart of the current-year flag; the same rule holds, False when never set.
    ''' </summary>
    Public Property KijunNendoHojinKojinKbn() As Boolean
        Get
            Return Me.m_KijunNendoHojinKojinKbn
        End Get
        Set(ByVal value As Boolean)
            Me.m_KijunNendoHojinKojinKbn = value
        End Set
    End Property

    Public Property FromKijunNendo() As Date
        Get
            Return Me.m_FromKijunNendo
        End Get
        Set(ByVal value As Date)
            Me.m_FromKijunNendo = value
        End Set
    End Property

    Public Property ToKijunNendo() As Date
        Get
            Return Me.m_ToKijunNendo
        End Get
        Set(ByVal value As Date)
            Me.m_ToKijunNendo = value
        End Set
    End Property

    ''' <summary>
    ''' Previous-year flag; read with FromZenNendo and ToZenNendo as one period.
    ''' </summary>
    Public Property ZenNendoHojinKojinKbn() As Boolean
        Get
            Return Me.m_ZenNendoHojinKojinKbn
        End Get
        Set(ByVal value As Boolean)
            Me.m_ZenNendoHojinKojinKbn = value
        End Set
    End Property

    Public Property FromZenNendo() As Date
        Get
            Return Me.m_FromZenNendo
        End Get
        Set(ByVal value As Date)
            Me.m_FromZenNendo = value
        End Set
    End Property

    Public Property ToZenNendo() As Date
        Get
            Return Me.m_ToZenNendo
        End Get
        Set(ByVal value As Date)
            Me.m_ToZenNendo = value
        End Set
    End Property

    ''' <summary>
    ''' No range check is made: a value outside 1 to 12 is kept as given, and an unset value reads
    ''' 0, which a caller must not treat as a month.
    ''' </summary>
    Public Property KyuyoShikyuFirstMonth() As Integer
        Get
            Return Me.m_KyuyoShikyuFirstMonth
        End Get
        Set(ByVal Value As Integer)
            Me.m_KyuyoShikyuFirstMonth = Value
        End Set
    End Property

    ''' <summary>
    ''' A String code kept beside OutputDataKbn; the two are independent, and setting one leaves the
    ''' other unchanged.
    ''' </summary>
    Public Property kazeiDataKbn() As String
        Get
            Return Me.m_kazeiDataKbn
        End Get
        Set(ByVal Value As String)
            Me.m_kazeiDataKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' An Integer closing day with no range check; it reads 0 until set, so 0 can mean either not
    ''' set or a value the caller put there.
    ''' </summary>
    Public Property kyuyoShimebi() As Integer
        Get
            Return Me.m_KyuyoShimebi
        End Get
        Set(ByVal value As Integer)
            Me.m_KyuyoShimebi = value
        End Set
    End Property

    ''' <summary>
    ''' Payment-count code held as a String and, like the other codes here, passed through
    ''' unchecked.
    ''' </summary>
    Public Property kyuyoShiharaiKbn() As String
        Get
            Return Me.m_KyuyoShiharaiKbn
        End Get
        Set(ByVal Value As String)
            Me.m_KyuyoShiharaiKbn = Value
        End Set
    End Property


#End Region

End Class


''' <summary>
''' 「扶養所得確認表」（PAPNO.10446 扶養所得拡大額) 作成出力対象外項目　出力データ
''' </summary>
Public Class NkyShotokuKakudaiOutputResultDispData

    Inherits ResultData

#Region " メンバー変数 "
    Private _NkyBasicInfoData As NkyBasicInfoData

    ''' <summary>通常顧問先対象の顧問先情報データセット</summary>
    Private _KomonsakiInfo As DataSet
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' The property name and its type name are the same, so within this class the bare name refers
    ''' to the property.
    ''' </summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return _NkyBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            _NkyBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' DataSet is a reference type, so the getter returns the same instance that was stored, and
    ''' changes made through it are seen by every holder; it returns Nothing until set.
    ''' </summary>
    Public Property KomonsakiInfo() As DataSet
        Get
            Return Me._KomonsakiInfo
        End Get
        Set(ByVal Value As DataSet)
            Me._KomonsakiInfo = Value
        End Set
    End Property

#End Region

End Class
