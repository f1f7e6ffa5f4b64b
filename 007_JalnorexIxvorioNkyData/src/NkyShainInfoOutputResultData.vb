<ClassVersion("1.0.0")>
Public Class NkyShainInfoOutputResultData
    Inherits ResultData

    Public Property ShainInfo As DataSet = New DataSet()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        Select Case typeDataSetId
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        If Me.ShainInfo IsNot Nothing Then Me.ShainInfo.Dispose()
    End Sub
End Class
