' Carries the selection ranges and the result set for a paid-leave list output, and is itself a
' DataSet. Office codes run from and to as Integers, while department and employee codes run from
' and to as Strings. Callers set the ranges through properties before a query. The resulting rows
' live in a nested DataSet that is created empty with the object. That nested set is reachable
' both as the public field nkyYukyuList and through YukyuListTbl, so either name reaches one
' instance.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 有給一覧出力用データ
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyYukyuListOutputData
    Inherits DataSet

    '****<summary>事業所コード開始</summary>
    Private m_jigyoshoCodeFrom As Integer
    '****<summary>事業所コード終了</summary>
    Private m_jigyoshoCodeTo As Integer
    '****<summary>部課コード開始</summary>
    Private m_bukaCodeFrom As String
    '****<summary>部課コード終了</summary>
    Private m_bukaCodeTo As String
    '****<summary>職員コード開始</summary>
    Private m_shainCodeFrom As String
    '****<summary>職員コード終了</summary>
    Private m_shainCodeTo As String

    '****<summary>部課コード</summary>
    Private m_BukaCode As Char
    '****<summary>部課名</summary>
    Private m_BukaName As String
    '****<summary>職員コード</summary>
    Private m_ShainCode As Char
    '****<summary>職員名</summary>
    Private m_ShainName As String
    '****<summary>有休起算日１</summary>
    Private m_YuukyuKijunDate1 As Date
    '****<summary>有給起算日時有無</summary>
    Private m_YuukyuKijunDate1Kbn As Boolean
    '****<summary>有休起算日２</summary>
    Private m_YuukyuKijunDate2 As Date
    '****<summary>雇用区分名称</summary>
    Private m_KoyouKbnName As String
    '****<summary>入社年月日</summary>
    Private m_NyushaYmd As Date

    ''' <summary>
    ''' 有給一覧出力用テーブル
    ''' </summary>
    Public nkyYukyuList As New DataSet

    ''' <summary>
    ''' 事業所コード開始のプロパティを行うプロパティ.
    ''' </summary>
    Public Property JigyoshoCodeFrom() As Integer
        Get
            ' Returns 0 when unset, because Integer fields default to zero.
            Return m_jigyoshoCodeFrom
        End Get
        Set(ByVal Value As Integer)
            ' The value is stored without checking it against JigyoshoCodeTo, so a From above To
            ' is kept as given.
            m_jigyoshoCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業所コード終了のプロパティを行うプロパティ.
    ''' </summary>
    Public Property JigyoshoCodeTo() As Integer
        Get
            Return m_jigyoshoCodeTo
        End Get
        Set(ByVal Value As Integer)
            m_jigyoshoCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課コード開始のプロパティを行うプロパティ.
    ''' </summary>
    Public Property BukaCodeFrom() As String
        Get
            ' Returns Nothing when unset, because String fields default to Nothing.
            Return m_bukaCodeFrom
        End Get
        Set(ByVal Value As String)
            ' The text is stored unchanged, with no trimming or padding applied.
            m_bukaCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課コード終了のプロパティを行うプロパティ.
    ''' </summary>
    Public Property BukaCodeTo() As String
        Get
            Return m_bukaCodeTo
        End Get
        Set(ByVal Value As String)
            m_bukaCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 職員コード開始のプロパティを行うプロパティ.
    ''' </summary>
    Public Property ShainCodeFrom() As String
        Get
            ' Returns Nothing when unset, the same as the department range bounds.
            Return m_shainCodeFrom
        End Get
        Set(ByVal Value As String)
            ' The employee range is kept as Strings, like the department range, and neither bound
            ' is validated here.
            m_shainCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 職員コード終了のプロパティを行うプロパティ.
    ''' </summary>
    Public Property ShainCodeTo() As String
        Get
            Return m_shainCodeTo
        End Get
        Set(ByVal Value As String)
            m_shainCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 有給一覧出力用テーブルのプロパティを行うプロパティ.
    ''' </summary>
    Public Property YukyuListTbl() As DataSet
        Get
            ' Returns the same object as the public field nkyYukyuList, not a copy.
            Return nkyYukyuList
        End Get
        Set(ByVal Value As DataSet)
            ' Replaces the reference that the public field also holds. The previous DataSet is
            ' neither disposed nor merged.
            nkyYukyuList = Value
        End Set
    End Property

End Class
