' Sends a DataSet to the business logic method named AllLimitCheck through the inherited Invoke
' and returns the DataSet reply, cast with CType.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyLimitCheckLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' DataSet取得メソッドGW
    ''' </summary>
    ''' <remarks>AllLimitCheckのデータセット取得</remarks>
    Public Function AllLimitCheck(ByVal userContext As NkyUserContextData _
                                  , ByVal ds As DataSet) As DataSet

        Return CType(Me.Invoke(userContext, "AllLimitCheck", ds), DataSet)
    End Function
End Class
