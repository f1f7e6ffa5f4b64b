''' <summary>
''' Holds the data sets that one request returns: three plain DataSets and five typed data sets,
''' each created empty at construction so callers can fill them without first checking for Nothing.
''' FindDataset maps a typed data set's type name to the matching property, so code that loads data
''' by type name can locate its target, and Dispose releases all eight.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyShoyoTodokeResultData
    Inherits ResultData

    Public Property CountOfHokensha As DataSet = New DataSet()
    Public Property HokenData As NkyHokenData = New NkyHokenData()
    Public Property ShainInfo As DataSet = New DataSet()
    Public Property TotalShikyu As DataSet = New DataSet()
    Public Property CmmKomonsakiInfoData As CmmKomonsakiInfoData = New CmmKomonsakiInfoData()
    Public Property NkyJigyoshoData As NkyJigyoshoData = New NkyJigyoshoData()
    Public Property NkyOutputStyleData As NkyOutputStyleData = New NkyOutputStyleData()
    Public Property NkyShoyoShikyubiData As NkyShoyoShikyubiData = New NkyShoyoShikyubiData()

    ''' <summary>
    ''' Returns the data set that the id (the type name of a typed data set, as the data access
    ''' classes give it in TypeDataSetId) names, or Nothing for an unknown id.
    ''' </summary>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet
        ' Only the five typed properties have ids here. CountOfHokensha, ShainInfo and TotalShikyu
        ' are plain DataSets with no entry, so asking for them returns Nothing, as any unknown id
        ' does.
        Select Case typeDataSetId
            Case "NkyHokenData"
                Return Me.HokenData
            Case "CmmKomonsakiInfoData"
                Return Me.CmmKomonsakiInfoData
            Case "NkyJigyoshoData"
                Return Me.NkyJigyoshoData
            Case "NkyOutputStyleData"
                Return Me.NkyOutputStyleData
            Case "NkyShoyoShikyubiData"
                Return Me.NkyShoyoShikyubiData
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Every property is public and settable, so any of them may have been replaced with Nothing;
    ''' the checks skip those.
    ''' </summary>
    Public Sub Dispose()
        If Me.CountOfHokensha IsNot Nothing Then Me.CountOfHokensha.Dispose()
        If Me.HokenData IsNot Nothing Then Me.HokenData.Dispose()
        If Me.ShainInfo IsNot Nothing Then Me.ShainInfo.Dispose()
        If Me.TotalShikyu IsNot Nothing Then Me.TotalShikyu.Dispose()
        If Me.CmmKomonsakiInfoData IsNot Nothing Then Me.CmmKomonsakiInfoData.Dispose()
        If Me.NkyJigyoshoData IsNot Nothing Then Me.NkyJigyoshoData.Dispose()
        If Me.NkyOutputStyleData IsNot Nothing Then Me.NkyOutputStyleData.Dispose()
        If Me.NkyShoyoShikyubiData IsNot Nothing Then Me.NkyShoyoShikyubiData.Dispose()
    End Sub
End Class
