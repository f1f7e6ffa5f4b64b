' Holds one employee's output record as a flat set of scalar values plus a replaceable DataSet,
' passed along as a ResultData. Every property is a plain getter and setter over its own private
' field, with no validation, conversion or cross-field rule. Callers fill the fields in any order
' and read them back later. No property depends on another, and nothing ties the scalar fields to
' the DataSet's contents. Unset strings read as Nothing, numbers as 0, flags as False and dates as
' DateTime.MinValue.
Imports Jalnorex.Ixvorio.Framework.Data

Public Class NkyOfficeStationOutputEmployeeResultData
    Inherits ResultData

    ''' <summary>
    ''' Starts as an empty DataSet, so NkyEmployeeData returns a non-Nothing object until a caller
    ''' assigns something else. Assigning Nothing makes the getter return Nothing.
    ''' </summary>
    Private nkyEmployeePrintData As New System.Data.DataSet

    '-------------------------------------
    Private m_ShainCode As String
    Private m_ShainName As String
    Private m_ShainNameFurigana As String
    Private m_Seibetsu As String
    ''' <summary>
    ''' DateTime is a value type, so an unset birthday reads as DateTime.MinValue, not Nothing.
    ''' Callers cannot tell "never set" from that date, and KenpoShutokuYmd below behaves the same
    ''' way.
    ''' </summary>
    Private m_Birthday As DateTime
    Private m_ZipCode As String
    Private m_Address1 As String
    Private m_Address2 As String
    ''' <summary>
    ''' Decimal fields start at 0, so an unset amount cannot be told apart from an explicit zero.
    ''' </summary>
    Private m_NichiShoteiRoudouJikan As Decimal
    Private m_KenpoShutokuYmd As DateTime
    Private m_KenpoCode As String
    ''' <summary>
    ''' These five flags start False and are set independently. Nothing here keeps any two of them
    ''' consistent.
    ''' </summary>
    Private m_ShutokuMoreThanTwo As Boolean
    Private m_SoshitsuMoreThanTwo As Boolean
    Private m_SanteiMoreThanTwo As Boolean
    Private m_GeppenMoreThanTwo As Boolean
    Private m_ShoyoMoreThanTwo As Boolean
    ''' <summary>
    ''' The three code strings are separate slots with no ordering or uniqueness check, and an
    ''' unfilled slot reads as Nothing.
    ''' </summary>
    Private m_KoyouHihokenshaCode1 As String
    Private m_KoyouHihokenshaCode2 As String
    Private m_KoyouHihokenshaCode3 As String
    Private m_KenpoHoushu As Decimal
    '-------------------------------------

    Public Property NkyEmployeeData() As System.Data.DataSet
        Set(ByVal value As System.Data.DataSet)
            ' Stores the reference as given, replacing the initial empty DataSet rather than
            ' merging into it. The caller and this object then share the same DataSet instance.
            nkyEmployeePrintData = value
        End Set
        Get
            Return nkyEmployeePrintData
        End Get
    End Property

    Public Property ShainCode() As String
        Set(ByVal value As String)
            m_ShainCode = value
        End Set
        Get
            Return m_ShainCode
        End Get
    End Property

    Public Property ShainName() As String
        Set(ByVal value As String)
            m_ShainName = value
        End Set
        Get
            Return m_ShainName
        End Get
    End Property

    Public Property ShainNameFurigana() As String
        Set(ByVal value As String)
            m_ShainNameFurigana = value
        End Set
        Get
            Return m_ShainNameFurigana
        End Get
    End Property

    Public Property Seibetsu() As String
        Set(ByVal value As String)
            m_Seibetsu = value
        End Set
        Get
            Return m_Seibetsu
        End Get
    End Property

    Public Property Birthday() As DateTime
        Set(ByVal value As DateTime)
            m_Birthday = value
        End Set
        Get
            Return m_Birthday
        End Get
    End Property

    Public Property ZipCode() As String
        Set(ByVal value As String)
            m_ZipCode = value
        End Set
        Get
            Return m_ZipCode
        End Get
    End Property

    Public Property Address1() As String
        Set(ByVal value As String)
            m_Address1 = value
        End Set
        Get
            Return m_Address1
        End Get
    End Property

    Public Property Address2() As String
        Set(ByVal value As String)
            m_Address2 = value
        End Set
        Get
            Return m_Address2
        End Get
    End Property

    Public Property NichiShoteiRoudouJikan() As Decimal
        Set(ByVal value As Decimal)
            m_NichiShoteiRoudouJikan = value
        End Set
        Get
            Return m_NichiShoteiRoudouJikan
        End Get
    End Property

    Public Property KenpoShutokuYmd() As DateTime
        Set(ByVal value As DateTime)
            m_KenpoShutokuYmd = value
        End Set
        Get
            Return m_KenpoShutokuYmd
        End Get
    End Property

    Public Property KenpoCode() As String
        Set(ByVal value As String)
            m_KenpoCode = value
        End Set
        Get
            Return m_KenpoCode
        End Get
    End Property

    Public Property ShutokuMoreThanTwo() As Boolean
        Set(ByVal value As Boolean)
            m_ShutokuMoreThanTwo = value
        End Set
        Get
            Return m_ShutokuMoreThanTwo
        End Get
    End Property

    Public Property SoshitsuMoreThanTwo() As Boolean
        Set(ByVal value As Boolean)
            m_SoshitsuMoreThanTwo = value
        End Set
        Get
            Return m_SoshitsuMoreThanTwo
        End Get
    End Property

    Public Property SanteiMoreThanTwo() As Boolean
        Set(ByVal value As Boolean)
            m_SanteiMoreThanTwo = value
        End Set
        Get
            Return m_SanteiMoreThanTwo
        End Get
    End Property

    Public Property GeppenMoreThanTwo() As Boolean
        Set(ByVal value As Boolean)
            m_GeppenMoreThanTwo = value
        End Set
        Get
            Return m_GeppenMoreThanTwo
        End Get
    End Property

    Public Property ShoyoMoreThanTwo() As Boolean
        Set(ByVal value As Boolean)
            m_ShoyoMoreThanTwo = value
        End Set
        Get
            Return m_ShoyoMoreThanTwo
        End Get
    End Property

    Public Property KoyouHihokenshaCode1() As String
        Set(ByVal value As String)
            m_KoyouHihokenshaCode1 = value
        End Set
        Get
            Return m_KoyouHihokenshaCode1
        End Get
    End Property

    Public Property KoyouHihokenshaCode2() As String
        Set(ByVal value As String)
            m_KoyouHihokenshaCode2 = value
        End Set
        Get
            Return m_KoyouHihokenshaCode2
        End Get
    End Property

    Public Property KoyouHihokenshaCode3() As String
        Set(ByVal value As String)
            m_KoyouHihokenshaCode3 = value
        End Set
        Get
            Return m_KoyouHihokenshaCode3
        End Get
    End Property

    Public Property KenpoHoushu() As Decimal
        Set(ByVal value As Decimal)
            m_KenpoHoushu = value
        End Set
        Get
            Return m_KenpoHoushu
        End Get
    End Property
End Class
