''' <summary>
''' 顧問先情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiSelectData

#Region "メンバー"

    ''' <summary>
    ''' 内部ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NaibuID As Integer = 0

    ''' <summary>
    ''' 名称
    ''' </summary>
    ''' <remarks></remarks>
    Private m_Name As String = ""

    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiID As String = "00000"

    ''' <summary>
    ''' 有効期間開始事業年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_FromJigyoNendo As Date = Nothing

    ''' <summary>
    ''' 有効期間終了事業年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ToJigyoNendo As Date = Nothing

    ''' <summary>
    ''' 有効期間開始事業年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_FromBasicJigyoNendo As Date = Nothing

    ''' <summary>
    ''' 有効期間終了事業年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ToBasicJigyoNendo As Date = Nothing

    ''' <summary>
    ''' 区分
    ''' </summary>
    ''' <remarks></remarks>
    Private m_Kubun As Integer = 0

    ''' <summary>
    ''' 課税区分
    ''' </summary>
    ''' <remarks></remarks>
    Private m_BusinessKbn As String = ""

    ''' <summary>
    ''' 複数業種使用
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MultiSelect As Boolean = False


    ''' <summary>
    ''' 所属するグループID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GroupNumber As Integer = 0


    ''' <summary>
    ''' 顧問先変更したかのフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_IsKomonsakiChange As Boolean = False

    ''' <summary>
    ''' 期末月
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ShimebiMonth As Integer

    ''' <summary>
    ''' 期末日
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ShimebiDay As Integer

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 内部ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NaibuID() As Integer
        Get
            ' Starts at 0 until set. Nothing in this class ties NaibuID to KomonsakiID.
            Return m_NaibuID
        End Get
        Set(ByVal Value As Integer)
            Me.m_NaibuID = Value
        End Set
    End Property

    ''' <summary>
    ''' 名称
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Name() As String
        Get
            ' Starts as an empty string, not Nothing.
            Return m_Name
        End Get
        Set(ByVal Value As String)
            Me.m_Name = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiID() As String
        Get
            ' Defaults to the five-character "00000" instead of an empty string. An unset
            ' selection therefore still carries an ID-shaped value.
            Return m_KomonsakiID
        End Get
        Set(ByVal Value As String)
            Me.m_KomonsakiID = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間開始事業年度
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromJigyoNendo() As Date
        Get
            ' Date = Nothing gives DateTime.MinValue, because Date is a value type. Compare
            ' with MinValue to detect an unset range.
            Return m_FromJigyoNendo
        End Get
        Set(ByVal Value As Date)
            Me.m_FromJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間終了事業年度
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToJigyoNendo() As Date
        Get
            ' Also MinValue until set. The order of From and To is never checked.
            Return m_ToJigyoNendo
        End Get
        Set(ByVal Value As Date)
            Me.m_ToJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間開始事業年度(Basic用)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromBasicJigyoNendo() As Date
        Get
            ' The Basic pair is kept apart from FromJigyoNendo and ToJigyoNendo. The two
            ' ranges may differ and are set independently.
            Return m_FromBasicJigyoNendo
        End Get
        Set(ByVal Value As Date)
            Me.m_FromBasicJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間終了事業年度(Basic用)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToBasicJigyoNendo() As Date
        Get
            ' MinValue until set, like the other three dates.
            Return m_ToBasicJigyoNendo
        End Get
        Set(ByVal Value As Date)
            Me.m_ToBasicJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Kubun() As Integer
        Get
            ' Plain Integer starting at 0. No set of allowed values is enforced here.
            Return m_Kubun
        End Get
        Set(ByVal Value As Integer)
            Me.m_Kubun = Value
        End Set
    End Property

    ''' <summary>
    ''' 課税区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BusinessKbn() As String
        Get
            ' Held as a String starting empty, not as a number.
            Return m_BusinessKbn
        End Get
        Set(ByVal Value As String)
            Me.m_BusinessKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' 複数業種使用
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property MultiSelect() As Boolean
        Get
            ' False until set. Nothing here checks it against BusinessKbn.
            Return m_MultiSelect
        End Get
        Set(ByVal Value As Boolean)
            Me.m_MultiSelect = Value
        End Set
    End Property

    ''' <summary>
    ''' 所属グループ 取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupNumber() As Integer
        Get
            ' Starts at 0 until set.
            Return m_GroupNumber
        End Get
        Set(ByVal Value As Integer)
            Me.m_GroupNumber = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先を変更したかの判断フラグを取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsKomonsakiChange() As Boolean
        Get
            ' Set by callers. It is False on a new object and never cleared by this class.
            Return m_IsKomonsakiChange
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsKomonsakiChange = Value
        End Set
    End Property

    ''' <summary>
    ''' 期末月 取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShimebiMonth() As Integer
        Get
            ' No initializer, so it reads 0 until set. Values are not limited to 1 through 12.
            Return m_ShimebiMonth
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShimebiMonth = Value
        End Set
    End Property

    ''' <summary>
    ''' 期末日 取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShimebiDay() As Integer
        Get
            ' Also 0 until set. Nothing checks that the day exists in ShimebiMonth.
            Return m_ShimebiDay
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShimebiDay = Value
        End Set
    End Property

#End Region

End Class
