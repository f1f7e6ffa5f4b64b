''' <summary>
''' Holds fourteen data sets for one result, all created empty along with the object: three untyped
''' DataSet properties and eleven typed sets. FindDataset gives type-name access to the eleven typed
''' sets only. Dispose releases all fourteen that are not Nothing. Callers fill the sets between
''' construction and Dispose.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyKyuyoListOutputResultData
    Inherits ResultData

    ''' <summary>
    ''' These three untyped sets have no FindDataset case, so code must use the properties directly;
    ''' Dispose releases them like the rest.
    ''' </summary>
    Public Property KyuyoInfoDataForPrint As DataSet = New DataSet()
    Public Property KyuyoTitleDataForPrint As DataSet = New DataSet()
    Public Property NkyKyuyoMeisaiCnt As DataSet = New DataSet()
    Public Property NkyBasicInfoData As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property NkyKyuyoKintaiData As NkyKyuyoKintaiData = New NkyKyuyoKintaiData()
    Public Property NkyKyuyoKojoData As NkyKyuyoKojoData = New NkyKyuyoKojoData()
    Public Property NkyKyuyoMeisaiData As NkyKyuyoMeisaiData = New NkyKyuyoMeisaiData()
    Public Property NkyKyuyoShikyuData As NkyKyuyoShikyuData = New NkyKyuyoShikyuData()
    Public Property NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    Public Property NkyKyuyoSonotaData As NkyKyuyoSonotaData = New NkyKyuyoSonotaData()
    Public Property NkyKyuyoYuukyuData As NkyKyuyoYuukyuData = New NkyKyuyoYuukyuData()
    Public Property NkyOutputStyleData As NkyOutputStyleData = New NkyOutputStyleData()
    Public Property NkyShainKanyuRirekiData As NkyShainKanyuRirekiData = New NkyShainKanyuRirekiData()
    ''' <summary>
    ''' The last typed set. A new property here also needs a FindDataset case and a Dispose line, or
    ''' it is neither found by id nor released.
    ''' </summary>
    Public Property NkyShainKyuyoShikyubiData As NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' Matching is on the type name: "NkyKyuyoKojoData" returns NkyKyuyoKojoData, while
        ' "KyuyoInfoDataForPrint" or "NkyKyuyoMeisaiCnt" fall to Case Else and return Nothing,
        ' even though those properties exist.
        Select Case typeDataSetId
            Case "NkyBasicInfoData"
                Return Me.NkyBasicInfoData
            Case "NkyKyuyoKintaiData"
                Return Me.NkyKyuyoKintaiData
            Case "NkyKyuyoKojoData"
                Return Me.NkyKyuyoKojoData
            Case "NkyKyuyoMeisaiData"
                Return Me.NkyKyuyoMeisaiData
            Case "NkyKyuyoShikyuData"
                Return Me.NkyKyuyoShikyuData
            Case "NkyKyuyoShikyubiData"
                Return Me.NkyKyuyoShikyubiData
            Case "NkyKyuyoSonotaData"
                Return Me.NkyKyuyoSonotaData
            Case "NkyKyuyoYuukyuData"
                Return Me.NkyKyuyoYuukyuData
            Case "NkyOutputStyleData"
                Return Me.NkyOutputStyleData
            Case "NkyShainKanyuRirekiData"
                Return Me.NkyShainKanyuRirekiData
            Case "NkyShainKyuyoShikyubiData"
                Return Me.NkyShainKyuyoShikyubiData
            ' Nothing is the only signal for an unknown id; no exception is thrown, so the caller
            ' must test the result.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Disposes the three untyped sets first, then the typed ones in declaration order. A property
    ''' set to Nothing is skipped, and the properties still refer to the disposed sets afterwards.
    ''' </summary>
    Public Sub Dispose()
        If Me.KyuyoInfoDataForPrint IsNot Nothing Then Me.KyuyoInfoDataForPrint.Dispose()
        If Me.KyuyoTitleDataForPrint IsNot Nothing Then Me.KyuyoTitleDataForPrint.Dispose()
        If Me.NkyKyuyoMeisaiCnt IsNot Nothing Then Me.NkyKyuyoMeisaiCnt.Dispose()
        If Me.NkyBasicInfoData IsNot Nothing Then Me.NkyBasicInfoData.Dispose()
        If Me.NkyKyuyoKintaiData IsNot Nothing Then Me.NkyKyuyoKintaiData.Dispose()
        If Me.NkyKyuyoKojoData IsNot Nothing Then Me.NkyKyuyoKojoData.Dispose()
        If Me.NkyKyuyoMeisaiData IsNot Nothing Then Me.NkyKyuyoMeisaiData.Dispose()
        If Me.NkyKyuyoShikyuData IsNot Nothing Then Me.NkyKyuyoShikyuData.Dispose()
        If Me.NkyKyuyoShikyubiData IsNot Nothing Then Me.NkyKyuyoShikyubiData.Dispose()
        If Me.NkyKyuyoSonotaData IsNot Nothing Then Me.NkyKyuyoSonotaData.Dispose()
        If Me.NkyKyuyoYuukyuData IsNot Nothing Then Me.NkyKyuyoYuukyuData.Dispose()
        If Me.NkyOutputStyleData IsNot Nothing Then Me.NkyOutputStyleData.Dispose()
        If Me.NkyShainKanyuRirekiData IsNot Nothing Then Me.NkyShainKanyuRirekiData.Dispose()
        If Me.NkyShainKyuyoShikyubiData IsNot Nothing Then Me.NkyShainKyuyoShikyubiData.Dispose()
    End Sub
End Class
