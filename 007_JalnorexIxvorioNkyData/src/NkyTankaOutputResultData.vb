<ClassVersion("1.0.0")>
Public Class NkyTankaOutputResultData
    Inherits ResultData

    Public Property NkyKoyoInfoData As DataSet = New DataSet()
    Public Property NkySikyuuInfoData As DataSet = New DataSet()
    Public Property NkySyainInfoData As DataSet = New DataSet()
    Public Property NkyTankaInfoData As DataSet = New DataSet()
    Public Property NkyKoyouKbnData As NkyKoyouKbnData = New NkyKoyouKbnData()
    Public Property NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        Select Case typeDataSetId
            Case "NkyKoyouKbnData"
                Return Me.NkyKoyouKbnData
            Case "NkyKyuyoShikyubiData"
                Return Me.NkyKyuyoShikyubiData
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        If Me.NkyKoyoInfoData IsNot Nothing Then Me.NkyKoyoInfoData.Dispose()
        If Me.NkySikyuuInfoData IsNot Nothing Then Me.NkySikyuuInfoData.Dispose()
        If Me.NkySyainInfoData IsNot Nothing Then Me.NkySyainInfoData.Dispose()
        If Me.NkyTankaInfoData IsNot Nothing Then Me.NkyTankaInfoData.Dispose()
        If Me.NkyKoyouKbnData IsNot Nothing Then Me.NkyKoyouKbnData.Dispose()
        If Me.NkyKyuyoShikyubiData IsNot Nothing Then Me.NkyKyuyoShikyubiData.Dispose()
    End Sub
End Class
