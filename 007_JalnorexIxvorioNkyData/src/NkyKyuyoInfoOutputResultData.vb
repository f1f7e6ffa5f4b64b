' Holds a single DataSet used as print output. Callers can reach it either through its property or
' through FindDataset under one fixed key, and Dispose releases it.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoInfoOutputResultData
    Inherits  ResultData



    Private kyuyoInfoOutputData As New DataSet
    Public Property KyuyoInfoOutputDataForPrint() As DataSet
        Set(ByVal Value As DataSet)
            kyuyoInfoOutputData = Value
        End Set
        Get
            Return kyuyoInfoOutputData
        End Get
    End Property

    ''' <summary>
    ''' This is the only key FindDataset recognises, and every other key returns Nothing.
    ''' </summary>
    Private Const PrintData1 As String = "PrintData1"

    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        Select Case TypeDataSetId
            Case PrintData1
                Return kyuyoInfoOutputData
        End Select
        Return Nothing
    End Function

    Public Sub Dispose()
        Me.kyuyoInfoOutputData.Dispose()
    End Sub


End Class
