Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.2.0")> _
Public Class NkyChinginOutputResultData
    Inherits ResultData


#Region "データセット"
    ''' <summary>
    ''' Each field starts as an empty instance, so every getter returns a usable object before any
    ''' setter runs, and Dispose has something to release unless a setter stored Nothing.
    ''' </summary>
    Private nkyShaininfoPrintData As New DataSet
    Private nkyShoyoDataForPrint As New DataSet
    Private nkyTitleTableDataForPrint As New DataSet
    Private nkyKyuyoMeisaiDataForPrint As New DataSet
    ''' <summary>
    ''' Unlike the other four fields, this one holds an NkyOutputStyleData rather than a DataSet,
    ''' and Dispose releases it too.
    ''' </summary>
    Private nkyOutputStyleDataForPrint As New NkyOutputStyleData
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' The getter returns the stored DataSet itself, not a copy, so changes the caller makes show
    ''' up in this result object.
    ''' </summary>
    Public Property NkyShaininfoData() As DataSet
        Get
            Return nkyShaininfoPrintData
        End Get
        Set(ByVal value As DataSet)
            ' Only the reference is replaced; the previous data set is not disposed here.
            nkyShaininfoPrintData = value
        End Set
    End Property


    Public Property NkyTitleTableData() As DataSet
        Get
            Return nkyTitleTableDataForPrint
        End Get
        Set(ByVal value As DataSet)
            ' The assigned object becomes owned by this class: Dispose releases it together with
            ' the others.
            nkyTitleTableDataForPrint = value
        End Set
    End Property

    Public Property NkyKyuyoMeisaiData() As DataSet
        Get
            Return nkyKyuyoMeisaiDataForPrint
        End Get
        Set(ByVal value As DataSet)
            nkyKyuyoMeisaiDataForPrint = value
        End Set
    End Property

    Public Property NkyShoyoData() As DataSet
        Get
            Return nkyShoyoDataForPrint
        End Get
        Set(ByVal value As DataSet)
            nkyShoyoDataForPrint = value
        End Set
    End Property
    '出力形式
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return nkyOutputStyleDataForPrint
        End Get
        Set(ByVal value As NkyOutputStyleData)
            nkyOutputStyleDataForPrint = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Releases the employee, bonus, title table, salary statement and output style
    ''' data. Every field must be non-null, or this throws
    ''' NullReferenceException.
    ''' </summary>
    Public Sub Dispose()

        ' Fields are released in this fixed order; if one Dispose call throws, the calls after it
        ' are skipped.
        nkyShaininfoPrintData.Dispose()
        nkyShoyoDataForPrint.Dispose()
        nkyTitleTableDataForPrint.Dispose()
        nkyKyuyoMeisaiDataForPrint.Dispose()
        nkyOutputStyleDataForPrint.Dispose()

    End Sub

End Class
