' Wraps five remote calls, each passing an operation name and an argument array to the inherited
' Invoke. GetCommonData, DefaultSet and KoyoFukusha each return an NkyKyuyoAmanoKintaiResultData.
' DefaultSet and KoyoFukusha also take one in, and SetData sends one with no reply. GetLayoutData
' returns a plain DataSet chosen by KoyouKbnID.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoAmanoKintaiBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetCommonData(ByVal usercontext As NkyUserContextData) As NkyKyuyoAmanoKintaiResultData
        Return DirectCast(Me.Invoke(usercontext, "GetCommonData"), NkyKyuyoAmanoKintaiResultData)
    End Function

    Public Function GetLayoutData(ByVal usercontext As NkyUserContextData,ByVal KoyouKbnID As Integer) As DataSet
        Return DirectCast(Me.Invoke(usercontext, "GetLayoutData",New Object(){KoyouKbnID}), DataSet)
    End Function

    Public Sub SetData(ByVal usercontext As NkyUserContextData,ByVal KoyouKbnID As Integer, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, ByVal IsFormClose As Boolean)
        ' Invoke's return value is dropped, and IsFormClose travels third in the array, after
        ' KoyouKbnID and AmanoKintaiData.
        Me.Invoke(usercontext, "SetData",New Object(){KoyouKbnID,AmanoKintaiData,IsFormClose})
    End Sub

    Public Function DefaultSet(ByVal usercontext As NkyUserContextData, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData, ByVal InitKbn As String) As NkyKyuyoAmanoKintaiResultData
        ' CType leaves a Nothing reply as Nothing, so a caller that reassigns its data from this
        ' result loses it in that case.
        Return CType(Me.Invoke(usercontext,"DefaultSet",New Object(){AmanoKintaiData,InitKbn}),NkyKyuyoAmanoKintaiResultData)
    End Function

    Public Function KoyoFukusha(ByVal usercontext As NkyUserContextData, ByVal AmanoKintaiData As NkyKyuyoAmanoKintaiResultData,ByVal KoyouKbnID As Integer) As NkyKyuyoAmanoKintaiResultData
        Return CType(Me.Invoke(usercontext,"KoyoFukusha",New Object(){AmanoKintaiData,KoyouKbnID}),NkyKyuyoAmanoKintaiResultData)
    End Function

End Class
