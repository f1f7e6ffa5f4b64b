' Holds one salary output record for an employee: a DataSet plus a code, a name, an output type
' string and two Decimal amounts. It is returned as a ResultData. Each property is a plain getter
' and setter over its own field, with no checks.
Imports Jalnorex.Ixvorio.Framework.Data

Public Class NkyOfficeStationOutputSalaryResultData
    Inherits ResultData

    ''' <summary>
    ''' Starts as an empty DataSet, so NkySalaryData is non-Nothing until a caller assigns another
    ''' reference. The setter stores the caller's instance as is.
    ''' </summary>
    Private nkySalaryPrintData As New System.Data.DataSet

    '-------------------------------------
    Private m_ShainCode As String
    Private m_ShainName As String
    Private m_OutputType As String
    ''' <summary>
    ''' Both Decimal fields default to 0 when unset.
    ''' </summary>
    Private m_OutputData As Decimal
    Private m_Syukkin As Decimal
    '-------------------------------------

    Public Property NkySalaryData() As System.Data.DataSet
        Set(ByVal value As System.Data.DataSet)
            nkySalaryPrintData = value
        End Set
        Get
            Return nkySalaryPrintData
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

    Public Property OutputType() As String
        Set(ByVal value As String)
            m_OutputType = value
        End Set
        Get
            Return m_OutputType
        End Get
    End Property

    Public Property OutputData() As Decimal
        Set(ByVal value As Decimal)
            m_OutputData = value
        End Set
        Get
            Return m_OutputData
        End Get
    End Property

    Public Property Syukkin() As Decimal
        Set(ByVal value As Decimal)
            m_Syukkin = value
        End Set
        Get
            Return m_Syukkin
        End Get
    End Property
End Class
