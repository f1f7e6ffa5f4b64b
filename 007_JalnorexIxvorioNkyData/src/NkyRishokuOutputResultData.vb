''' <summary>
''' Bundles seven data sets for one output into a single result. Six are typed sets that FindDataset
''' returns by type name. The seventh, RishokuOutputDataForPrint, is an untyped DataSet that no id
''' maps to and that only Dispose touches here.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyRishokuOutputResultData
    Inherits ResultData

    Public Property BasicInfoData As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property KomonsakiInfoData As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Public Property KyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    ''' <summary>
    ''' The lookup id for this property is its type name "NkyKyuyoMeisaiData", not the property
    ''' name.
    ''' </summary>
    Public Property NkyKyuyoMeisaiInfoData As NkyKyuyoMeisaiData = New NkyKyuyoMeisaiData()
    Public Property OutputStyleData As NkyOutputStyleData = New NkyOutputStyleData()
    ''' <summary>
    ''' Starts as an empty untyped DataSet with no tables and no typed members.
    ''' </summary>
    Public Property RishokuOutputDataForPrint As DataSet = New DataSet()
    Public Property NkyShainInfoData As NkyShainInfoData = New NkyShainInfoData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        Select Case typeDataSetId
            Case "NkyBasicInfoData"
                Return Me.BasicInfoData
            Case "CmmKomonsakiInfoData"
                Return Me.KomonsakiInfoData
            Case "NkyKyuyoShikyubiData"
                Return Me.KyuyoShikyubiData
            Case "NkyKyuyoMeisaiData"
                Return Me.NkyKyuyoMeisaiInfoData
            Case "NkyOutputStyleData"
                Return Me.OutputStyleData
            Case "NkyShainInfoData"
                Return Me.NkyShainInfoData
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Releases all seven sets, including the untyped one FindDataset cannot reach. The properties
    ''' keep their references afterwards.
    ''' </summary>
    Public Sub Dispose()
        If Me.BasicInfoData IsNot Nothing Then Me.BasicInfoData.Dispose()
        If Me.KomonsakiInfoData IsNot Nothing Then Me.KomonsakiInfoData.Dispose()
        If Me.KyuyoShikyubiData IsNot Nothing Then Me.KyuyoShikyubiData.Dispose()
        If Me.NkyKyuyoMeisaiInfoData IsNot Nothing Then Me.NkyKyuyoMeisaiInfoData.Dispose()
        If Me.OutputStyleData IsNot Nothing Then Me.OutputStyleData.Dispose()
        If Me.RishokuOutputDataForPrint IsNot Nothing Then Me.RishokuOutputDataForPrint.Dispose()
        If Me.NkyShainInfoData IsNot Nothing Then Me.NkyShainInfoData.Dispose()
    End Sub
End Class
