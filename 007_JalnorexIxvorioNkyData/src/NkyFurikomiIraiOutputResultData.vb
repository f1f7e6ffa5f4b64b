Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data

<ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiIraiOutputResultData
    Inherits ResultData


#Region "メンバー"
    ''' <summary>
    ''' The two typed members are created with the object and can be reached both through their
    ''' properties and through FindDataset. Setters replace them without disposing the earlier
    ''' instance.
    ''' </summary>
    Private m_NkyKyuyoShikyubiData As New NkyKyuyoShikyubiData
    Private m_NkyFurikomiBankData As New NkyFurikomiBankData
    ''' <summary>
    ''' A plain DataSet kept for printing. FindDataset has no case for it, so it is reached only
    ''' through its property.
    ''' </summary>
    Private m_FurikomiIraiOutputDataForPrint As New DataSet
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' The property names differ from the ids FindDataset accepts: this member is found by
    ''' "NkyKyuyoShikyubiData", not "KyuyoShikyubiData".
    ''' </summary>
    Public Property KyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return m_NkyKyuyoShikyubiData
        End Get
        Set(ByVal Value As NkyKyuyoShikyubiData)
            m_NkyKyuyoShikyubiData = Value
        End Set
    End Property

    Public Property FurikomiBankData() As NkyFurikomiBankData
        Get
            Return m_NkyFurikomiBankData
        End Get
        Set(ByVal Value As NkyFurikomiBankData)
            m_NkyFurikomiBankData = Value
        End Set
    End Property

    Public Property FurikomiIraiOutputDataForPrint() As DataSet
        Get
            Return m_FurikomiIraiOutputDataForPrint
        End Get
        Set(ByVal Value As DataSet)
            m_FurikomiIraiOutputDataForPrint = Value
        End Set
    End Property

#End Region

    ' データセットを検索する
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Unknown ids, the property names among them, fall through to Return Nothing.
        Select Case TypeDataSetId

            Case "NkyKyuyoShikyubiData"

                Return m_NkyKyuyoShikyubiData

            Case "NkyFurikomiBankData"

                Return m_NkyFurikomiBankData

            Case Else

        End Select
        Return Nothing
    End Function

    ' リソース開放
    Public Overloads Sub Dispose()
        m_NkyKyuyoShikyubiData.Dispose()
        m_NkyFurikomiBankData.Dispose()
        ' The print DataSet is disposed here too, even though FindDataset never hands it out. A
        ' Nothing in any of the three fields makes its call throw and skips the calls after it.
        m_FurikomiIraiOutputDataForPrint.Dispose()
    End Sub

End Class
