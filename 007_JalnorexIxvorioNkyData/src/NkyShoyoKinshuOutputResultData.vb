' Bundles three typed data sets, offering each through a typed property and through FindDataset by
' its type name. The sets are created with the object, setters swap in other instances, and
' Dispose disposes the ones held at that time.
Imports System
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyShoyoKinshuOutputResultData
    Inherits ResultData

    ''' <summary>
    ''' Created eagerly, so the getters return empty sets rather than Nothing until replaced.
    ''' </summary>
    Private nkyShoyoShikyubiDataSet As New NkyShoyoShikyubiData
    Private nkyShoyoMeisaiDataSet As New NkyShoyoMeisaiData
    Private nkyKinshuDataSet As New NkyKinshuData

    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return nkyShoyoShikyubiDataSet
        End Get
        Set(ByVal value As NkyShoyoShikyubiData)
            nkyShoyoShikyubiDataSet = value
        End Set
    End Property

    Public Property NkyShoyoMeisaiData() As NkyShoyoMeisaiData
        Get
            Return nkyShoyoMeisaiDataSet
        End Get
        Set(ByVal value As NkyShoyoMeisaiData)
            nkyShoyoMeisaiDataSet = value
        End Set
    End Property

    Public Property NkyKinshuData() As NkyKinshuData
        Get
            Return nkyKinshuDataSet
        End Get
        Set(ByVal value As NkyKinshuData)
            nkyKinshuDataSet = value
        End Set
    End Property

    Public Overloads Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Only these three exact names resolve; any other key returns Nothing, so callers must
        ' check the result.
        Select Case TypeDataSetId
            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubiDataSet

            Case "NkyShoyoMeisaiData"
                Return nkyShoyoMeisaiDataSet

            Case "NkyKinshuData"
                Return nkyKinshuDataSet

            Case Else
                Return Nothing

        End Select
    End Function

    Public Sub Dispose()

        ' Disposes whatever instances the setters last assigned; instances they replaced earlier
        ' are not disposed here.
        nkyShoyoShikyubiDataSet.Dispose()
        nkyShoyoMeisaiDataSet.Dispose()
        nkyKinshuDataSet.Dispose()

    End Sub

End Class
