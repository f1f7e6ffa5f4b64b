Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiInfoEntryResultData
    Inherits ResultData

#Region "メンバ変数"
    ''' <summary>
    ''' Created with the object, so NkyFurikomiBank and FindDataset return an instance before
    ''' anything is assigned. The setter replaces it without disposing the old one.
    ''' </summary>
    Private m_NkyFurikomiBankData As New NkyFurikomiBankData
#End Region

#Region "プロパティ"
    Public Property NkyFurikomiBank() As NkyFurikomiBankData
        Get
            Return m_NkyFurikomiBankData
        End Get
        Set(ByVal Value As NkyFurikomiBankData)
            m_NkyFurikomiBankData = Value
        End Set
    End Property
#End Region

    ' データセットを検索する
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Only the exact literal matches. Any other id falls through to Return Nothing, so callers
        ' must check for Nothing.
        Select Case TypeDataSetId
            Case "NkyFurikomiBankData"

                Return m_NkyFurikomiBankData
            Case Else
        End Select
        Return Nothing
    End Function

    ' リソース開放
    Public Overloads Sub Dispose()
        m_NkyFurikomiBankData.Dispose()
    End Sub

End Class
