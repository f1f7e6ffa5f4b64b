<ClassVersion("1.0.0")>
Public Class NkyJuminzeiOutputResultData
    Inherits ResultData

    Public Property KyuyoInfoDataForPrintDsValue As DataSet = New DataSet()
    Public Property NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    Public Property NkyShichosonData As NkyShichosonData = New NkyShichosonData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        Select Case typeDataSetId
            Case "NkyKyuyoShikyubiData"
                Return Me.NkyKyuyoShikyubiData
            Case "NkyShichosonData"
                Return Me.NkyShichosonData
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        If Me.KyuyoInfoDataForPrintDsValue IsNot Nothing Then Me.KyuyoInfoDataForPrintDsValue.Dispose()
        If Me.NkyKyuyoShikyubiData IsNot Nothing Then Me.NkyKyuyoShikyubiData.Dispose()
        If Me.NkyShichosonData IsNot Nothing Then Me.NkyShichosonData.Dispose()
    End Sub
End Class
