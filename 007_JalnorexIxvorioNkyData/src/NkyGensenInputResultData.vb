''' <summary>
''' Bundles thirteen typed data sets, each created empty along with the object, so one result can
''' carry all of them back to a caller. Callers fill the sets between construction and Dispose;
''' nothing here loads or checks their contents. FindDataset lets code that knows a set only by its
''' type name reach the matching property. Dispose releases each set that a property still holds.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyGensenInputResultData
    Inherits ResultData

    ''' <summary>
    ''' Every property starts as a new, empty data set, so FindDataset and Dispose see Nothing only
    ''' when a caller has assigned Nothing to a property.
    ''' </summary>
    Public Property CmmKomonsakiInfo As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Public Property NkyBasicInfo As NkyBasicInfoData = New NkyBasicInfoData()
    Public Property NkyBuka As NkyBukaData = New NkyBukaData()
    Public Property NkyGensen As NkyGensenData = New NkyGensenData()
    Public Property NkyKyuyoMeisai As NkyKyuyoMeisaiData = New NkyKyuyoMeisaiData()
    Public Property NkyKyuyoMeisaiKojo As NkyKyuyoMeisaiKojoData = New NkyKyuyoMeisaiKojoData()
    Public Property NkyShainFuyoNinzu As NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData()
    Public Property NkyShainFuyosha As NkyShainFuyoshaData = New NkyShainFuyoshaData()
    Public Property NkyShainHaigusha As NkyShainHaigushaData = New NkyShainHaigushaData()
    Public Property NkyShainInfo As NkyShainInfoData = New NkyShainInfoData()
    Public Property NkyShoyoMeisai As NkyShoyoMeisaiData = New NkyShoyoMeisaiData()
    Public Property NkyShoyoMeisaiKojo As NkyShoyoMeisaiKojoData = New NkyShoyoMeisaiKojoData()
    Public Property NkyYakushoku As NkyYakushokuData = New NkyYakushokuData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' The id is matched against whole type names: FindDataset("NkyBukaData") returns NkyBuka,
        ' while "NkyBuka" matches no case and yields Nothing, so callers must check the result
        ' before using it.
        Select Case typeDataSetId
            Case "CmmKomonsakiInfoData"
                Return Me.CmmKomonsakiInfo
            Case "NkyBasicInfoData"
                Return Me.NkyBasicInfo
            Case "NkyBukaData"
                Return Me.NkyBuka
            Case "NkyGensenData"
                Return Me.NkyGensen
            Case "NkyKyuyoMeisaiData"
                Return Me.NkyKyuyoMeisai
            Case "NkyKyuyoMeisaiKojoData"
                Return Me.NkyKyuyoMeisaiKojo
            Case "NkyShainFuyoNinzuData"
                Return Me.NkyShainFuyoNinzu
            Case "NkyShainFuyoshaData"
                Return Me.NkyShainFuyosha
            Case "NkyShainHaigushaData"
                Return Me.NkyShainHaigusha
            Case "NkyShainInfoData"
                Return Me.NkyShainInfo
            Case "NkyShoyoMeisaiData"
                Return Me.NkyShoyoMeisai
            Case "NkyShoyoMeisaiKojoData"
                Return Me.NkyShoyoMeisaiKojo
            Case "NkyYakushokuData"
                Return Me.NkyYakushoku
            ' A second id for the same set: both "NkyShainFuyoNinzuData" and
            ' "NkyShainFuyoNinzuDataSet" return NkyShainFuyoNinzu, so fourteen ids reach thirteen
            ' sets.
            Case "NkyShainFuyoNinzuDataSet"
                Return Me.NkyShainFuyoNinzu
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Disposes each of the thirteen sets that is not Nothing, in declaration order. The properties
    ''' are not reset, so afterwards they still refer to the disposed sets and FindDataset keeps
    ''' returning them.
    ''' </summary>
    Public Sub Dispose()
        If Me.CmmKomonsakiInfo IsNot Nothing Then Me.CmmKomonsakiInfo.Dispose()
        If Me.NkyBasicInfo IsNot Nothing Then Me.NkyBasicInfo.Dispose()
        If Me.NkyBuka IsNot Nothing Then Me.NkyBuka.Dispose()
        If Me.NkyGensen IsNot Nothing Then Me.NkyGensen.Dispose()
        If Me.NkyKyuyoMeisai IsNot Nothing Then Me.NkyKyuyoMeisai.Dispose()
        If Me.NkyKyuyoMeisaiKojo IsNot Nothing Then Me.NkyKyuyoMeisaiKojo.Dispose()
        If Me.NkyShainFuyoNinzu IsNot Nothing Then Me.NkyShainFuyoNinzu.Dispose()
        If Me.NkyShainFuyosha IsNot Nothing Then Me.NkyShainFuyosha.Dispose()
        If Me.NkyShainHaigusha IsNot Nothing Then Me.NkyShainHaigusha.Dispose()
        If Me.NkyShainInfo IsNot Nothing Then Me.NkyShainInfo.Dispose()
        If Me.NkyShoyoMeisai IsNot Nothing Then Me.NkyShoyoMeisai.Dispose()
        If Me.NkyShoyoMeisaiKojo IsNot Nothing Then Me.NkyShoyoMeisaiKojo.Dispose()
        If Me.NkyYakushoku IsNot Nothing Then Me.NkyYakushoku.Dispose()
    End Sub
End Class
