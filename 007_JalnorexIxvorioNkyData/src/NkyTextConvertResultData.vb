''' <summary>
''' Holds thirteen typed data sets, each created empty on construction. FindDataset turns a type
''' name into the matching property, so code that loads data by type name can find its target, and
''' Dispose releases every one that is still set. Adding a data set means adding it in three places:
''' the properties, FindDataset and Dispose. A property left out of FindDataset cannot be reached by
''' id, and one left out of Dispose is never released by this method.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyTextConvertResultData
    Inherits ResultData

    ''' <summary>
    ''' Every property starts as a new empty instance, so FindDataset returns a usable object unless
    ''' a caller has set that property to Nothing.
    ''' </summary>
    Public Property NkyDataKoumokuData As NkyDataKoumokuData = New NkyDataKoumokuData()
    Public Property NkyDataListData As NkyDataListData = New NkyDataListData()
    Public Property NkyDataListMeisaiData As NkyDataListMeisaiData = New NkyDataListMeisaiData()
    Public Property NkyFreeMidashiData As NkyFreeMidashiData = New NkyFreeMidashiData()
    Public Property NkyKyuyoKintaiData As NkyKyuyoKintaiData = New NkyKyuyoKintaiData()
    Public Property NkyKyuyoKojoData As NkyKyuyoKojoData = New NkyKyuyoKojoData()
    Public Property NkyKyuyoShikyuData As NkyKyuyoShikyuData = New NkyKyuyoShikyuData()
    Public Property NkyKyuyoSonotaData As NkyKyuyoSonotaData = New NkyKyuyoSonotaData()
    Public Property NkyKyuyoTankaData As NkyKyuyoTankaData = New NkyKyuyoTankaData()
    Public Property NkyKyuyoYuukyuData As NkyKyuyoYuukyuData = New NkyKyuyoYuukyuData()
    Public Property NkyShoyoKojoData As NkyShoyoKojoData = New NkyShoyoKojoData()
    Public Property NkyShoyoShikyuData As NkyShoyoShikyuData = New NkyShoyoShikyuData()
    Public Property NkyShoyoSonotaData As NkyShoyoSonotaData = New NkyShoyoSonotaData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' The match is on the exact string. Each case text is the name of the property's type, so
        ' a renamed type must also be renamed here, or lookups by the new name fall through to
        ' Case Else and return Nothing.
        Select Case typeDataSetId
            Case "NkyDataKoumokuData"
                Return Me.NkyDataKoumokuData
            Case "NkyDataListData"
                Return Me.NkyDataListData
            Case "NkyDataListMeisaiData"
                Return Me.NkyDataListMeisaiData
            Case "NkyFreeMidashiData"
                Return Me.NkyFreeMidashiData
            Case "NkyKyuyoKintaiData"
                Return Me.NkyKyuyoKintaiData
            Case "NkyKyuyoKojoData"
                Return Me.NkyKyuyoKojoData
            Case "NkyKyuyoShikyuData"
                Return Me.NkyKyuyoShikyuData
            Case "NkyKyuyoSonotaData"
                Return Me.NkyKyuyoSonotaData
            Case "NkyKyuyoTankaData"
                Return Me.NkyKyuyoTankaData
            Case "NkyKyuyoYuukyuData"
                Return Me.NkyKyuyoYuukyuData
            Case "NkyShoyoKojoData"
                Return Me.NkyShoyoKojoData
            Case "NkyShoyoShikyuData"
                Return Me.NkyShoyoShikyuData
            Case "NkyShoyoSonotaData"
                Return Me.NkyShoyoSonotaData
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Each data set is disposed in declaration order. The null checks matter because the public
    ''' setters let a caller replace any property with Nothing before this runs.
    ''' </summary>
    Public Sub Dispose()
        If Me.NkyDataKoumokuData IsNot Nothing Then Me.NkyDataKoumokuData.Dispose()
        If Me.NkyDataListData IsNot Nothing Then Me.NkyDataListData.Dispose()
        If Me.NkyDataListMeisaiData IsNot Nothing Then Me.NkyDataListMeisaiData.Dispose()
        If Me.NkyFreeMidashiData IsNot Nothing Then Me.NkyFreeMidashiData.Dispose()
        If Me.NkyKyuyoKintaiData IsNot Nothing Then Me.NkyKyuyoKintaiData.Dispose()
        If Me.NkyKyuyoKojoData IsNot Nothing Then Me.NkyKyuyoKojoData.Dispose()
        If Me.NkyKyuyoShikyuData IsNot Nothing Then Me.NkyKyuyoShikyuData.Dispose()
        If Me.NkyKyuyoSonotaData IsNot Nothing Then Me.NkyKyuyoSonotaData.Dispose()
        If Me.NkyKyuyoTankaData IsNot Nothing Then Me.NkyKyuyoTankaData.Dispose()
        If Me.NkyKyuyoYuukyuData IsNot Nothing Then Me.NkyKyuyoYuukyuData.Dispose()
        If Me.NkyShoyoKojoData IsNot Nothing Then Me.NkyShoyoKojoData.Dispose()
        If Me.NkyShoyoShikyuData IsNot Nothing Then Me.NkyShoyoShikyuData.Dispose()
        If Me.NkyShoyoSonotaData IsNot Nothing Then Me.NkyShoyoSonotaData.Dispose()
    End Sub
End Class
