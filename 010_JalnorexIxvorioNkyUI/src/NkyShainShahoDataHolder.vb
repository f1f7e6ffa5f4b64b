' Holds one employee's social insurance details as plain properties. These are identifying
' strings, four data objects from the Nky.Data namespace, three Decimal amounts, and acquisition
' and loss date strings for five insurance kinds. Each property only stores and returns its field,
' so no code here derives one value from another or checks the dates against each other. String
' fields start as String.Empty, Decimal fields at 0 and the data objects at Nothing.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 個人設定の社保情報の引数クラス
''' </summary>
<ClassVersion("12.1.1")>
Public Class NkyShainShahoDataHolder
    Inherits DataHolder

    ''' <summary>社員コード</summary>
    Private shainCode As String = String.Empty
    ''' <summary>
    ''' Like every setter in this class, this one stores the value as given, so assigning Nothing
    ''' replaces the String.Empty default and readers must then check for Nothing.
    ''' </summary>
    Public Property ParmShainCode() As String
        Get
            Return Me.shainCode
        End Get
        Set(ByVal Value As String)
            Me.shainCode = Value
        End Set
    End Property

    ''' <summary>社員名</summary>
    Private shainName As String = String.Empty
    Public Property ParmShainName() As String
        Get
            Return Me.shainName
        End Get
        Set(ByVal Value As String)
            Me.shainName = Value
        End Set
    End Property

    ''' <summary>部門名</summary>
    Private bukaName As String = String.Empty
    Public Property ParmBukaName() As String
        Get
            Return Me.bukaName
        End Get
        Set(ByVal Value As String)
            Me.bukaName = Value
        End Set
    End Property

    ''' <summary>職名</summary>
    Private title As String = String.Empty
    Public Property ParmTitle() As String
        Get
            Return Me.title
        End Get
        Set(ByVal Value As String)
            Me.title = Value
        End Set
    End Property

    ''' <summary>資格取得区分</summary>
    Private shikakuShutokuKbn As String = String.Empty
    ''' <summary>
    ''' Holds a code as a string; this class defines no list of allowed codes, so the meaning of
    ''' each value lives with the code that sets and reads it.
    ''' </summary>
    Public Property ParmShikakuShutokuKbn() As String
        Get
            Return Me.shikakuShutokuKbn
        End Get
        Set(ByVal Value As String)
            Me.shikakuShutokuKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until a caller assigns it, as do the three other data object fields below;
    ''' readers should test for Nothing before reading their members.
    ''' </summary>
    Private _ParmNkyShainHoken As Data.NkyShainHokenData
    ''' <summary>社員保険情報</summary>
    Public Property ParmNkyShainHoken() As Data.NkyShainHokenData
        Get
            Return Me._ParmNkyShainHoken
        End Get
        Set(ByVal Value As Data.NkyShainHokenData)
            Me._ParmNkyShainHoken = Value
        End Set
    End Property

    Private _ParmNkyShainShoyoShikyubi As Data.NkyShainShoyoShikyubiData
    ''' <summary>社員賞与支給日情報</summary>
    Public Property ParmNkyShainShoyoShikyubi() As Data.NkyShainShoyoShikyubiData
        Get
            Return Me._ParmNkyShainShoyoShikyubi
        End Get
        Set(ByVal Value As Data.NkyShainShoyoShikyubiData)
            Me._ParmNkyShainShoyoShikyubi = Value
        End Set
    End Property

    Private _ParmNkyBasicInfo As Data.NkyBasicInfoData
    ''' <summary>基本情報</summary>
    Public Property ParmNkyBasicInfo() As Data.NkyBasicInfoData
        Get
            Return Me._ParmNkyBasicInfo
        End Get
        Set(ByVal Value As Data.NkyBasicInfoData)
            Me._ParmNkyBasicInfo = Value
        End Set
    End Property

    Private _ParmNkyShainInfo As Data.NkyShainInfoData
    ''' <summary>個人情報(個人情報tbl)</summary>
    Public Property ParmNkyShainInfo() As Data.NkyShainInfoData
        Get
            Return Me._ParmNkyShainInfo
        End Get
        Set(ByVal Value As Data.NkyShainInfoData)
            Me._ParmNkyShainInfo = Value
        End Set
    End Property

    ''' <summary>平均報酬額</summary>
    Private heikinHoushu As Decimal
    ''' <summary>
    ''' A Decimal with no initializer starts at 0, so a reader sees the same value for an amount
    ''' never set and for a real zero.
    ''' </summary>
    Public Property ParmHeikinHoushu() As Decimal
        Get
            Return heikinHoushu
        End Get
        Set(value As Decimal)
            heikinHoushu = value
        End Set
    End Property

    ''' <summary>見込み報酬月額（通貨）</summary>
    Private mikomiHoushuTsuka As Decimal
    ''' <summary>
    ''' Kept separate from ParmMikomiHoushuGenbutsu, and nothing here adds the two, so any total
    ''' must be computed by the reader; for example, 200000 and 10000 give 210000.
    ''' </summary>
    Public Property ParmMikomiHoushuTsuka() As Decimal
        Get
            Return mikomiHoushuTsuka
        End Get
        Set(value As Decimal)
            mikomiHoushuTsuka = value
        End Set
    End Property

    ''' <summary>見込み報酬月額（現物給与）</summary>
    Private mikomiHoushuGenbutsu As Decimal
    Public Property ParmMikomiHoushuGenbutsu() As Decimal
        Get
            Return mikomiHoushuGenbutsu
        End Get
        Set(value As Decimal)
            mikomiHoushuGenbutsu = value
        End Set
    End Property

    ''' <summary>健保資格取得年月日</summary>
    Private kenpoShutokuYmd As String = String.Empty
    ''' <summary>
    ''' The acquisition and loss dates are plain strings, so no date format is enforced and nothing
    ''' ensures the loss date comes after the acquisition date.
    ''' </summary>
    Public Property ParmKenpoShutokuYmd() As String
        Get
            Return kenpoShutokuYmd
        End Get
        Set(value As String)
            kenpoShutokuYmd = value
        End Set
    End Property

    ''' <summary>健保資格喪失年月日</summary>
    Private kenpoSoshitsuYmd As String = String.Empty
    ''' <summary>
    ''' String.Empty is the default here, so a reader comparing or parsing dates must handle the
    ''' empty case first.
    ''' </summary>
    Public Property ParmKenpoSoshitsuYmd() As String
        Get
            Return kenpoSoshitsuYmd
        End Get
        Set(value As String)
            kenpoSoshitsuYmd = value
        End Set
    End Property

    ''' <summary>介護資格取得年月日</summary>
    Private kaigoShutokuYmd As String = String.Empty
    Public Property ParmKaigoShutokuYmd() As String
        Get
            Return kaigoShutokuYmd
        End Get
        Set(value As String)
            kaigoShutokuYmd = value
        End Set
    End Property

    ''' <summary>介護資格喪失年月日</summary>
    Private kaigoSoshitsuYmd As String = String.Empty
    Public Property ParmKaigoSoshitsuYmd() As String
        Get
            Return kaigoSoshitsuYmd
        End Get
        Set(value As String)
            kaigoSoshitsuYmd = value
        End Set
    End Property

    ''' <summary>厚年資格取得年月日</summary>
    Private kounenShutokuYmd As String = String.Empty
    Public Property ParmKounenShutokuYmd() As String
        Get
            Return kounenShutokuYmd
        End Get
        Set(value As String)
            kounenShutokuYmd = value
        End Set
    End Property

    ''' <summary>厚年資格喪失年月日</summary>
    Private kounenSoshitsuYmd As String = String.Empty
    Public Property ParmKounenSoshitsuYmd() As String
        Get
            Return kounenSoshitsuYmd
        End Get
        Set(value As String)
            kounenSoshitsuYmd = value
        End Set
    End Property

    ''' <summary>基金資格取得年月日</summary>
    Private kikinShutokuYmd As String = String.Empty
    ''' <summary>
    ''' Each of the five insurance kinds has its own acquisition and loss pair, and the pairs are
    ''' independent, so setting one pair leaves the others at their previous values.
    ''' </summary>
    Public Property ParmKikinShutokuYmd() As String
        Get
            Return kikinShutokuYmd
        End Get
        Set(value As String)
            kikinShutokuYmd = value
        End Set
    End Property

    ''' <summary>基金資格喪失年月日</summary>
    Private kikinSoshitsuYmd As String = String.Empty
    Public Property ParmKikinSoshitsuYmd() As String
        Get
            Return kikinSoshitsuYmd
        End Get
        Set(value As String)
            kikinSoshitsuYmd = value
        End Set
    End Property

    ''' <summary>雇用資格取得年月日</summary>
    Private koyouShutokuYmd As String = String.Empty
    ''' <summary>
    ''' When copying from another source, set both the Shutoku and Soshitsu property of a pair,
    ''' since a half-filled pair keeps String.Empty on the side left unset.
    ''' </summary>
    Public Property ParmKoyouShutokuYmd() As String
        Get
            Return koyouShutokuYmd
        End Get
        Set(value As String)
            koyouShutokuYmd = value
        End Set
    End Property

    ''' <summary>雇用資格喪失年月日</summary>
    Private koyouSoshitsuYmd As String = String.Empty
    Public Property ParmKoyouSoshitsuYmd() As String
        Get
            Return koyouSoshitsuYmd
        End Get
        Set(value As String)
            koyouSoshitsuYmd = value
        End Set
    End Property
End Class
