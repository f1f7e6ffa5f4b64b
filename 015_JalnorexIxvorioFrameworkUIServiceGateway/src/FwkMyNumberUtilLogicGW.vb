''' <summary>
''' Gateway to FwkMyNumberUtilLogic: the lock state of My Number data, the numbers of a client's
''' people, and the log of My Number work.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkMyNumberUtilLogicGW
    Inherits ServiceGatewayBase

    Public Function GetMyNumberLockStatus(ByVal userContext As UserContextData) As FwkConst.MyNumberLockStatus
        Return CType(Me.Invoke(userContext, "GetMyNumberLockStatus"), FwkConst.MyNumberLockStatus)
    End Function

    Public Function GetMyNumberList(ByVal userContext As UserContextData, ByVal komonsakiID As String, ByVal numberIDList As List(Of Integer)) As Dictionary(Of Integer, String)
        Return DirectCast(Me.Invoke(userContext, "GetMyNumberList", New Object() {komonsakiID, numberIDList}), Dictionary(Of Integer, String))
    End Function

    Public Function IsMyNumberExist(ByVal userContext As UserContextData, ByVal komonsakiID As String, ByVal numberID As Integer, ByVal myNumber As String) As Boolean
        Return CBool(Me.Invoke(userContext, "IsMyNumberExist", New Object() {komonsakiID, numberID, myNumber}))
    End Function

    Public Sub LogRegist(ByVal userContext As UserContextData, ByVal logInfo As CmmNumberLogInfoCollection)
        Me.Invoke(userContext, "LogRegist", New Object() {logInfo})
    End Sub

End Class
