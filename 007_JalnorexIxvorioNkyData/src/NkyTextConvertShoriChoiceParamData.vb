''' <summary>テキスト変換処理条件指定のデータクラス</summary>
<Framework.Library.Attribute.ClassVersion("1.5.0")> _
Public Class NkyTextConvertShoriChoiceParamData
    ''' <summary>データリストID</summary>
    Private mDataListID As Integer = -1

    ''' <summary>データリスト名</summary>
    Private mDataListName As String = Nothing

    ''' <summary>給与月FROM</summary>
    Private mKyuyoMonthFrom As Integer = 1

    ''' <summary>給与月TO</summary>
    Private mKyuyoMonthTo As Integer = 12

    ''' <summary>処理回FROM</summary>
    Private mShoyoKaiFrom As Integer = 1

    ''' <summary>処理回TO</summary>
    Private mShoyoKaiTo As Integer = 5

    ''' <summary>事業所コードFrom</summary>
    Private mJigyoshoCodeFrom As Integer = 0

    ''' <summary>事業所コードTo</summary>
    Private mJigyoshoCodeTo As Integer = 0

    ''' <summary>部課コードFrom</summary>
    Private mBukaCodeFrom As String = Nothing

    ''' <summary>部課コードTo</summary>
    Private mBukaCodeTo As String = Nothing

    ''' <summary>社員コードFrom</summary>
    Private mShainCodeFrom As String = Nothing

    ''' <summary>社員コードTo</summary>
    Private mShainCodeTo As String = Nothing

    ''' <summary>DB管理IDs</summary>
    Private mKanriIDs As New ArrayList

    ''' <summary>
    ''' 社員表示順区分(1:オリジナルデータ項番、2:コード順)
    ''' </summary>
    Private m_ShainHyojiJunKbn As String = Nothing

    ''' <summary>データリストID</summary>
    Public Property DataListID() As Integer
        Get
            ' Returns -1 when no ID has been assigned, because the field starts at -1.
            Return mDataListID
        End Get
        Set(ByVal Value As Integer)
            ' The value is stored as given, with no range check and no lookup against any list.
            mDataListID = Value
        End Set
    End Property

    ''' <summary>データリスト名</summary>
    Public Property DataListName() As String
        Get
            ' Returns Nothing until a name is assigned, so callers that read the name must allow
            ' for Nothing.
            Return mDataListName
        End Get
        Set(ByVal Value As String)
            mDataListName = Value
        End Set
    End Property

    ''' <summary>給与月FROM</summary>
    Public Property KyuyoMonthFrom() As Integer
        Get
            ' The month bounds default to 1 and 12 (KyuyoMonthTo), so an object whose bounds are
            ' never set spans months 1 through 12.
            Return mKyuyoMonthFrom
        End Get
        Set(ByVal Value As Integer)
            ' Neither month setter checks the range 1 to 12 or keeps From at or below To. A value
            ' such as 13, or the pair From=10 and To=3, is stored unchanged.
            mKyuyoMonthFrom = Value
        End Set
    End Property

    ''' <summary>給与月TO</summary>
    Public Property KyuyoMonthTo() As Integer
        Get
            Return mKyuyoMonthTo
        End Get
        Set(ByVal Value As Integer)
            mKyuyoMonthTo = Value
        End Set
    End Property

    ''' <summary>処理回FROM</summary>
    Public Property ShoyoKaiFrom() As Integer
        Get
            ' The round bounds default to 1 and 5 (ShoyoKaiTo), so an object whose bounds are
            ' never set covers rounds 1 through 5.
            Return mShoyoKaiFrom
        End Get
        Set(ByVal Value As Integer)
            mShoyoKaiFrom = Value
        End Set
    End Property

    ''' <summary>処理回TO</summary>
    Public Property ShoyoKaiTo() As Integer
        Get
            Return mShoyoKaiTo
        End Get
        Set(ByVal Value As Integer)
            ' Like the other bounds, this value is not compared with ShoyoKaiFrom when it is
            ' stored.
            mShoyoKaiTo = Value
        End Set
    End Property

    ''' <summary>事業所コードFrom</summary>
    Public Property JigyoshoCodeFrom() As Integer
        Get
            ' Both office code bounds start at 0, so an object whose bounds are never set holds
            ' the range 0 to 0.
            Return mJigyoshoCodeFrom
        End Get
        Set(ByVal Value As Integer)
            mJigyoshoCodeFrom = Value
        End Set
    End Property

    ''' <summary>事業所コードTo</summary>
    Public Property JigyoshoCodeTo() As Integer
        Get
            Return mJigyoshoCodeTo
        End Get
        Set(ByVal Value As Integer)
            mJigyoshoCodeTo = Value
        End Set
    End Property

    ''' <summary>部課コードFrom</summary>
    Public Property BukaCodeFrom() As String
        Get
            ' The department and employee code bounds are strings that default to Nothing, not to
            ' any code. Readers must handle Nothing for each of them.
            Return mBukaCodeFrom
        End Get
        Set(ByVal Value As String)
            mBukaCodeFrom = Value
        End Set
    End Property

    ''' <summary>部課コードTo</summary>
    Public Property BukaCodeTo() As String
        Get
            ' The value is stored without trimming and without any ordering check against
            ' BukaCodeFrom.
            Return mBukaCodeTo
        End Get
        Set(ByVal Value As String)
            mBukaCodeTo = Value
        End Set
    End Property

    ''' <summary>社員コードFrom</summary>
    Public Property ShainCodeFrom() As String
        Get
            Return mShainCodeFrom
        End Get
        Set(ByVal Value As String)
            mShainCodeFrom = Value
        End Set
    End Property

    ''' <summary>社員コードTo</summary>
    Public Property ShainCodeTo() As String
        Get
            Return mShainCodeTo
        End Get
        Set(ByVal Value As String)
            ' The value is kept as given, and it is not compared with ShainCodeFrom.
            mShainCodeTo = Value
        End Set
    End Property

    ''' <summary>DB管理IDs</summary>
    Public Property KanriIDs() As ArrayList
        Get
            ' Returns the ArrayList that this object holds, so a caller's Add or Clear changes
            ' this object's list directly. A new object starts with an empty list.
            Return mKanriIDs
        End Get
        Set(ByVal Value As ArrayList)
            ' Replaces the list reference itself. If Nothing is assigned, the getter returns
            ' Nothing from then on and the empty default list is no longer used.
            mKanriIDs = Value
        End Set
    End Property

    ''' <summary>
    ''' 社員表示順区分(1:オリジナルデータ項番、2:コード順)
    ''' </summary>
    Public Property ShainHyojiJunKbn() As String
        Get
            ' The value is held as a string. Its summary gives "1" or "2" as the meanings. It is
            ' Nothing until set, and the setter accepts any other string too.
            Return m_ShainHyojiJunKbn
        End Get
        Set(ByVal Value As String)
            m_ShainHyojiJunKbn = Value
        End Set
    End Property

End Class
