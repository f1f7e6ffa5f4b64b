''' <summary>
''' Bundles nine typed data sets into one result, each created empty when the object is built.
''' FindDataset maps a type-name string to the matching property, so code that knows only the id can
''' fill or read the right set. Dispose releases each set that is still assigned.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyNofushoResultData
    Inherits ResultData

    ''' <summary>
    ''' Every property starts with a new, empty set, so FindDataset and Dispose see a non-Nothing
    ''' value unless a caller assigns Nothing, which the checks in Dispose allow for.
    ''' </summary>
    Public Property BasicInfoData As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property KomonsakiInfoData As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Public Property KyuyoMeisaiData As NkyKyuyoMeisaiData = New NkyKyuyoMeisaiData()
    Public Property KyuyoMeisaiKojoData As NkyKyuyoMeisaiKojoData = New NkyKyuyoMeisaiKojoData()
    Public Property KyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    Public Property NofushoData As NkyNofushoData = New NkyNofushoData()
    Public Property ShainInfoData As NkyShainInfoData = New NkyShainInfoData()
    Public Property ShoyoMeisaiData As NkyShoyoMeisaiData = New NkyShoyoMeisaiData()
    Public Property ShoyoMeisaiKojoData As NkyShoyoMeisaiKojoData = New NkyShoyoMeisaiKojoData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' The id must equal a type name as written here. For example, "NkyNofushoData" returns
        ' NofushoData, while "NkyOutputStyleData", which this class does not hold, falls to Case
        ' Else and yields Nothing.
        Select Case typeDataSetId
            Case "NkyBasicInfoData"
                Return Me.BasicInfoData
            Case "CmmKomonsakiInfoData"
                Return Me.KomonsakiInfoData
            Case "NkyKyuyoMeisaiData"
                Return Me.KyuyoMeisaiData
            Case "NkyKyuyoMeisaiKojoData"
                Return Me.KyuyoMeisaiKojoData
            Case "NkyKyuyoShikyubiData"
                Return Me.KyuyoShikyubiData
            Case "NkyNofushoData"
                Return Me.NofushoData
            Case "NkyShainInfoData"
                Return Me.ShainInfoData
            Case "NkyShoyoMeisaiData"
                Return Me.ShoyoMeisaiData
            Case "NkyShoyoMeisaiKojoData"
                Return Me.ShoyoMeisaiKojoData
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Disposes the sets in declaration order without clearing the properties, so afterwards the
    ''' properties and FindDataset still hand out the disposed objects.
    ''' </summary>
    Public Sub Dispose()
        If Me.BasicInfoData IsNot Nothing Then Me.BasicInfoData.Dispose()
        If Me.KomonsakiInfoData IsNot Nothing Then Me.KomonsakiInfoData.Dispose()
        If Me.KyuyoMeisaiData IsNot Nothing Then Me.KyuyoMeisaiData.Dispose()
        If Me.KyuyoMeisaiKojoData IsNot Nothing Then Me.KyuyoMeisaiKojoData.Dispose()
        If Me.KyuyoShikyubiData IsNot Nothing Then Me.KyuyoShikyubiData.Dispose()
        If Me.NofushoData IsNot Nothing Then Me.NofushoData.Dispose()
        If Me.ShainInfoData IsNot Nothing Then Me.ShainInfoData.Dispose()
        If Me.ShoyoMeisaiData IsNot Nothing Then Me.ShoyoMeisaiData.Dispose()
        If Me.ShoyoMeisaiKojoData IsNot Nothing Then Me.ShoyoMeisaiKojoData.Dispose()
    End Sub
End Class
