''' <summary>
''' Carries the data sets for one result: an untyped DataSet in NkyJuminzeiFBData plus five typed
''' sets, each created empty along with the object. FindDataset reaches the five typed sets by type
''' name, and Dispose releases all six.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyJuminzeiFBDataResultData
    Inherits ResultData

    ''' <summary>
    ''' A plain DataSet with no FindDataset case, so it is reached only through this property.
    ''' </summary>
    Public Property NkyJuminzeiFBData As DataSet = New DataSet()
    Public Property CmmKomonsakiInfoData As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Public Property NkyFurikomiBankData As NkyFurikomiBankData = New NkyFurikomiBankData()
    Public Property NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData()
    Public Property NkyOutputStyleData As NkyOutputStyleData = New NkyOutputStyleData()
    Public Property NkyShichosonData As NkyShichosonData = New NkyShichosonData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' An id that names no typed set here falls to Case Else and returns Nothing; this includes
        ' "NkyJuminzeiFBData".
        Select Case typeDataSetId
            Case "CmmKomonsakiInfoData"
                Return Me.CmmKomonsakiInfoData
            Case "NkyFurikomiBankData"
                Return Me.NkyFurikomiBankData
            Case "NkyKyuyoShikyubiData"
                Return Me.NkyKyuyoShikyubiData
            Case "NkyOutputStyleData"
                Return Me.NkyOutputStyleData
            Case "NkyShichosonData"
                Return Me.NkyShichosonData
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Unlike FindDataset, this also covers the untyped NkyJuminzeiFBData. The properties keep
    ''' their references after disposal.
    ''' </summary>
    Public Sub Dispose()
        If Me.NkyJuminzeiFBData IsNot Nothing Then Me.NkyJuminzeiFBData.Dispose()
        If Me.CmmKomonsakiInfoData IsNot Nothing Then Me.CmmKomonsakiInfoData.Dispose()
        If Me.NkyFurikomiBankData IsNot Nothing Then Me.NkyFurikomiBankData.Dispose()
        If Me.NkyKyuyoShikyubiData IsNot Nothing Then Me.NkyKyuyoShikyubiData.Dispose()
        If Me.NkyOutputStyleData IsNot Nothing Then Me.NkyOutputStyleData.Dispose()
        If Me.NkyShichosonData IsNot Nothing Then Me.NkyShichosonData.Dispose()
    End Sub
End Class
