' Bundles four typed data sets into one ResultData. FindDataset returns one of them, chosen by its
' type name as a string. The Init properties read or replace the same four fields, so a
' replacement is what FindDataset and Dispose see afterwards. Each field starts as a new empty
' instance.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.26")> _
Public Class NkyOutputBaseResultData
    Inherits ResultData

    Private basicInfo As New NkyBasicInfoData
    Private bukaData As New NkyBukaData
    Private jigyoshoData As New NkyJigyoshoData
    Private shainInfoData As New NkyShainInfoData

    ''' <summary>
    ''' Maps a name to the matching field's current object, typed as DataSet. For example,
    ''' "NkyBukaData" returns whatever bukaData holds now. Any other string, including Nothing,
    ''' falls through to Nothing.
    ''' </summary>
    Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet

        Select Case TypeDataSetId

            Case "NkyBasicInfoData"
                Return basicInfo

            Case "NkyBukaData"
                Return bukaData

            Case "NkyJigyoshoData"
                Return jigyoshoData

            Case "NkyShainInfoData"
                Return shainInfoData

        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Disposes the four current objects but does not replace them, so later calls to FindDataset
    ''' still hand back those disposed instances. If a setter stored Nothing in a field, the call on
    ''' that field throws.
    ''' </summary>
    Public Sub Dispose()
        basicInfo.Dispose()
        bukaData.Dispose()
        jigyoshoData.Dispose()
        shainInfoData.Dispose()
    End Sub

    Public Property InitNkyBasicInfoData() As NkyBasicInfoData
        Get
            Return basicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            basicInfo = value
        End Set
    End Property

    Public Property InitNkyBukaData() As NkyBukaData
        Get
            Return bukaData
        End Get
        Set(ByVal value As NkyBukaData)
            bukaData = value
        End Set
    End Property

    Public Property InitNkyJigyoshoData() As NkyJigyoshoData
        Get
            Return jigyoshoData
        End Get
        Set(ByVal value As NkyJigyoshoData)
            jigyoshoData = value
        End Set
    End Property

    Public Property InitNkyShainInfoData() As NkyShainInfoData
        Get
            Return shainInfoData
        End Get
        Set(ByVal value As NkyShainInfoData)
            shainInfoData = value
        End Set
    End Property
End Class
