' Carries the selection state shared by the year-end adjustment input sheets: an employment
' category, paired From/To bounds for office, department and employee codes, the chosen month and
' round, a date string, two names and two category codes. Every member is a plain field behind a
' get/set property, with no checks and no derived values, so a reader always gets exactly what the
' last writer assigned.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' --------------------------------------------------
''' <summary>
''' 年調入力の入力シート共通情報データ
''' </summary>
''' --------------------------------------------------
<ClassVersionAttribute("1.5.0")> _
Public Class NkyInputSheetParametersData

    ''' <summary>
    ''' Integer fields such as this one read 0 until assigned, and String fields read Nothing, so a
    ''' reader cannot tell an unset value from a stored 0 or Nothing.
    ''' </summary>
    Private m_koyouKbnID As Integer             '雇用区分ID
    ''' <summary>
    ''' Kept in its own field with its own property, so assigning KoyouKbnID leaves this value
    ''' unchanged; the two match only when a caller copies one into the other.
    ''' </summary>
    Private m_oldkoyouKbnID As Integer '他の画面が変更しても反映されないようにする。
    Private m_koyouKbnName As String            '雇用区分名称
    ''' <summary>
    ''' Each range is stored as two independent fields that are never compared here, so a From
    ''' greater than To, or a bound left unset, passes unchanged to whatever code reads the pair.
    ''' </summary>
    Private m_jigyoshoCodeFrom As Integer       '事業所コード From
    Private m_jigyoshoCodeTo As Integer         '事業所コード To
    ''' <summary>
    ''' Department and employee bounds are strings while office bounds are integers, so an office
    ''' code keeps no leading zeros (a stored 7 reads back as 7, not 007), whereas the string codes
    ''' keep whatever text was set.
    ''' </summary>
    Private m_bukaCodeFrom As String            '部課コード From
    Private m_bukaCodeTo As String              '部課コード To
    Private m_shainCodeFrom As String           '社員コード From
    Private m_shainCodeTo As String             '社員コード To
    ''' <summary>
    ''' Month and round are separate integers with no range check, so values outside a calendar
    ''' month or outside any valid round are stored as given.
    ''' </summary>
    Private m_selectedTsuki As Integer          '選択された月
    Private m_selectedKai As Integer            '選択された回
    ''' <summary>
    ''' Held as a string with no parsing, so its format is whatever the writer supplied.
    ''' </summary>
    Private m_shikyubi As String                '四給日
    Private m_shoyoName As String               '所属名称
    Private m_FuncKbn As Integer                '機能区分
    Private m_shainHyojiJunKbn As String        '社員表示順区分

    ''' <summary>雇用区分ID</summary>
    Public Property OldKoyouKbnID() As Integer
        Get
            Return m_oldkoyouKbnID
        End Get
        Set(ByVal Value As Integer)
            m_oldkoyouKbnID = Value
        End Set
    End Property

    ''' <summary>雇用区分ID</summary>
    Public Property KoyouKbnID() As Integer
        Get
            Return m_koyouKbnID
        End Get
        Set(ByVal Value As Integer)
            m_koyouKbnID = Value
        End Set
    End Property

    ''' <summary>雇用区分名称</summary>
    Public Property KoyouKbnName() As String
        Get
            Return m_koyouKbnName
        End Get
        Set(ByVal Value As String)
            m_koyouKbnName = Value
        End Set
    End Property

    ''' <summary>事業所コード From</summary>
    Public Property JigyoshoCodeFrom() As Integer
        Get
            Return m_jigyoshoCodeFrom
        End Get
        Set(ByVal Value As Integer)
            m_jigyoshoCodeFrom = Value
        End Set
    End Property

    ''' <summary>事業所コード To</summary>
    Public Property JigyoshoCodeTo() As Integer
        Get
            Return m_jigyoshoCodeTo
        End Get
        Set(ByVal Value As Integer)
            m_jigyoshoCodeTo = Value
        End Set
    End Property

    ''' <summary>部課コード From</summary>
    Public Property BukaCodeFrom() As String
        Get
            Return m_bukaCodeFrom
        End Get
        Set(ByVal Value As String)
            m_bukaCodeFrom = Value
        End Set
    End Property

    ''' <summary>部課コード To</summary>
    Public Property BukaCodeTo() As String
        Get
            Return m_bukaCodeTo
        End Get
        Set(ByVal Value As String)
            m_bukaCodeTo = Value
        End Set
    End Property

    ''' <summary>社員コード From</summary>
    Public Property ShainCodeFrom() As String
        Get
            Return m_shainCodeFrom
        End Get
        Set(ByVal Value As String)
            m_shainCodeFrom = Value
        End Set
    End Property

    ''' <summary>社員コード To</summary>
    Public Property ShainCodeTo() As String
        Get
            Return m_shainCodeTo
        End Get
        Set(ByVal Value As String)
            m_shainCodeTo = Value
        End Set
    End Property

    ''' <summary>選択された月</summary>
    Public Property SelectedTsuki() As Integer
        Get
            Return m_selectedTsuki
        End Get
        Set(ByVal Value As Integer)
            m_selectedTsuki = Value
        End Set
    End Property

    ''' <summary>選択された回</summary>
    Public Property SelectedKai() As Integer
        Get
            Return m_selectedKai
        End Get
        Set(ByVal Value As Integer)
            m_selectedKai = Value
        End Set
    End Property

    ''' <summary>四給日</summary>
    Public Property Shikyubi() As String
        Get
            Return m_shikyubi
        End Get
        Set(ByVal Value As String)
            m_shikyubi = Value
        End Set
    End Property

    ''' <summary>所属名称</summary>
    Public Property ShoyoName() As String
        Get
            Return m_shoyoName
        End Get
        Set(ByVal Value As String)
            m_shoyoName = Value
        End Set
    End Property

    ''' <summary>機能区分</summary>
    Public Property FuncKbn() As Integer
        Get
            Return m_FuncKbn
        End Get
        Set(ByVal Value As Integer)
            m_FuncKbn = Value
        End Set
    End Property

    ''' <summary>ソート区分</summary>
    Public Property ShainHyojiJunKbn() As String
        Get
            Return m_shainHyojiJunKbn
        End Get
        Set(ByVal Value As String)
            m_shainHyojiJunKbn = Value
        End Set
    End Property

End Class
