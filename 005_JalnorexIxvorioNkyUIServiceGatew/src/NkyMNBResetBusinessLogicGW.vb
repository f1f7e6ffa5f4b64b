' Offers two calls into the business logic, each sent through the inherited Invoke by method name:
' MNBReset returns a DataTable and IsMNBCheckErr returns a flag.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Public Class NkyMNBResetBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 業務ロジッククラスのMNBResetメソッドを呼び出します。
    ''' </summary>
    Public Function MNBReset(ByVal userContext As Framework.Data.UserContextData) As DataTable
        Return CType(Me.Invoke(userContext, "MNBReset"), DataTable)
    End Function

    ''' <summary>
    ''' 業務ロジッククラスのIsMNBCheckErrメソッドを呼び出します。
    ''' </summary>
    Public Function IsMNBCheckErr(ByVal userContext As Framework.Data.UserContextData) As Boolean
        ' If Invoke returns Nothing, CType turns it into False.
        Return CType(Me.Invoke(userContext, "IsMNBCheckErr"), Boolean)
    End Function
End Class
