Imports Jalnorex.Ixvorio.Framework.Library.Class.Database
Imports Nky.Data.NkyMeisaiDataSet
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>
''' Every property in this class is a plain get/set pair over its own private field, with no
''' validation, conversion or side effects, so callers must check values themselves.
''' </summary>
<ClassVersion("1.4.0")> _
Public Class NkyMeisaiInputParametersData

    ''' <summary>
    ''' Integer fields start at 0, so an unassigned KanriID cannot be told apart from an explicit 0.
    ''' </summary>
    Private m_KanriID As Integer
    Public Property KanriID() As Integer
        Get
            Return m_KanriID
        End Get
        Set(ByVal value As Integer)
            m_KanriID = value
        End Set
    End Property

    Private m_KoyouKbnID As Integer
    Public Property KoyouKbnID() As Integer
        Get
            Return m_KoyouKbnID
        End Get
        Set(ByVal value As Integer)
            m_KoyouKbnID = value
        End Set
    End Property

    ''' <summary>
    ''' SelectedTsuki and SelectedKai accept any Integer, including 0 and negatives, because no
    ''' range is enforced here.
    ''' </summary>
    Private m_selectedTsuki As Integer
    Public Property SelectedTsuki() As Integer
        Get
            Return m_selectedTsuki
        End Get
        Set(ByVal value As Integer)
            m_selectedTsuki = value
        End Set
    End Property

    Private m_selectedKai As Integer
    Public Property SelectedKai() As Integer
        Get
            Return m_selectedKai
        End Get
        Set(ByVal value As Integer)
            m_selectedKai = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so no date parsing or format check happens here. It stays Nothing until
    ''' assigned.
    ''' </summary>
    Private m_shikyubi As String
    Public Property Shikyubi() As String
        Get
            Return m_shikyubi
        End Get
        Set(ByVal value As String)
            m_shikyubi = value
        End Set
    End Property

    ''' <summary>
    ''' Like Shikyubi, this starts as Nothing, and the setter keeps Nothing and an empty string
    ''' distinct because it stores whatever it receives.
    ''' </summary>
    Private m_shoyoName As String
    Public Property ShoyoName() As String
        Get
            Return m_shoyoName
        End Get
        Set(ByVal value As String)
            m_shoyoName = value
        End Set
    End Property

    ''' <summary>
    ''' Reads False until assigned.
    ''' </summary>
    Private m_createMeisai As Boolean
    Public Property CreateMeisai() As Boolean
        Get
            Return m_createMeisai
        End Get

        Set(ByVal value As Boolean)
            ' The flag is stored as given; setting it has no other effect inside this class.
            m_createMeisai = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike KoyouKbnID this is a String, so it is Nothing until assigned, not 0.
    ''' </summary>
    Private m_KyuyoShiharaiKbn As String
    Public Property KyuyoShiharaiKbn() As String
        Get
            Return m_KyuyoShiharaiKbn
        End Get
        Set(ByVal value As String)
            ' The value is neither trimmed nor normalized, so callers comparing it see exactly the
            ' text that was assigned.
            m_KyuyoShiharaiKbn = value
        End Set
    End Property
End Class
