' Fetches base output data by naming GetData for the inherited Invoke and casting the reply to
' NkyOutputBaseResultData.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyOutputBaseBussinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データ取得を行うために業務ロジッククラスの以下のメソッドを呼び出します。
    ''' </summary>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyOutputBaseResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyOutputBaseResultData)
    End Function

End Class
