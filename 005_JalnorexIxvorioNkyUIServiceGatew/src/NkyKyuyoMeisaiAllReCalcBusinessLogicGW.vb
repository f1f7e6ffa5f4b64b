' Three calls through the inherited Invoke. GetShikyubi and GetReCalcTaisho return DataSets, the
' second taking tsuki. AllReCalc sends tsuki, shikyubi, a DataSet and a saveOverWrite flag.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoMeisaiAllReCalcBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetShikyubi(ByVal userContextData As NkyUserContextData) As DataSet
        Return DirectCast(Me.Invoke(userContextData, "GetShikyubi"), DataSet)
    End Function

    Public Function GetReCalcTaisho(ByVal userContextData As NkyUserContextData, ByVal tsuki As Integer) As DataSet
        Return DirectCast(Me.Invoke(userContextData, "GetReCalcTaisho", New Object() {tsuki}), DataSet)
    End Function

    Public Sub AllReCalc(ByVal userContextData As NkyUserContextData, ByVal tsuki As Integer,
                         ByVal shikyubi As String, ByVal shainList As DataSet,
                         ByVal saveOverWrite As Boolean)
        ' shikyubi goes as a string, and shainList is placed in the array as given. No reply
        ' reaches the caller.
        Me.Invoke(userContextData, "AllReCalc", New Object() {tsuki, shikyubi, shainList, saveOverWrite})
    End Sub

End Class
