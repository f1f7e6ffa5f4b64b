<ClassVersion("1.0.0")>
Public Class NkyPrintStyleEntryResultData
    Inherits ResultData

    Public Property NkyBasicInfo As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property NkyOutputStyle As NkyOutputStyleData = New NkyOutputStyleData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        Select Case typeDataSetId
            Case "NkyBasicInfoData"
                Return Me.NkyBasicInfo
            Case "NkyOutputStyleData"
                Return Me.NkyOutputStyle
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        If Me.NkyBasicInfo IsNot Nothing Then Me.NkyBasicInfo.Dispose()
        If Me.NkyOutputStyle IsNot Nothing Then Me.NkyOutputStyle.Dispose()
    End Sub
End Class
