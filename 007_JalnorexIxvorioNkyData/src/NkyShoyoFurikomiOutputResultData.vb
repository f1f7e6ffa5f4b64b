' Holds the datasets for one output result: two typed datasets and a plain DataSet used for
' printing, each created empty with the instance. The typed pair can also be fetched by type name
' through FindDataset. Dispose releases all three, so it should run only after callers are done
' with any dataset they obtained.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyShoyoFurikomiOutputResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

#Region "Member"
    Dim nkyShoyoShikyubi As NkyShoyoShikyubiData = New NkyShoyoShikyubiData
    Dim nkyFurikomiBank As NkyFurikomiBankData = New NkyFurikomiBankData
    Dim nhkShoyoFurikomiOutputDataForPrint As DataSet = New DataSet
#End Region

#Region "property"

    Public Property ShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            Return nkyShoyoShikyubi
        End Get
        Set(ByVal Value As NkyShoyoShikyubiData)
            nkyShoyoShikyubi = Value
        End Set
    End Property

    Public Property FurikomiBankData() As NkyFurikomiBankData
        Get
            Return nkyFurikomiBank
        End Get
        Set(ByVal Value As NkyFurikomiBankData)
            nkyFurikomiBank = Value
        End Set
    End Property

    Public Property ShoyoFurikomiOutputDataForPrint() As DataSet
        Get
            Return nhkShoyoFurikomiOutputDataForPrint
        End Get
        Set(ByVal value As DataSet)
            nhkShoyoFurikomiOutputDataForPrint = value
        End Set
    End Property

#End Region



#Region "method"

    ''' <summary>
    ''' Only the two typed members are found here; "NkyShoyoMeisaiData", "NkyOutputStyleData" or any
    ''' other id returns Nothing.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        Select Case TypeDataSetId
            Case "NkyShoyoShikyubiData"
                Return nkyShoyoShikyubi
            Case "NkyFurikomiBankData"
                Return nkyFurikomiBank
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Every field is disposed without a null check, so none may have been replaced with Nothing
    ''' through a setter.
    ''' </summary>
    Public Sub Dispose()

        nkyShoyoShikyubi.Dispose()
        nkyFurikomiBank.Dispose()
        nhkShoyoFurikomiOutputDataForPrint.Dispose()

    End Sub

#End Region

End Class
