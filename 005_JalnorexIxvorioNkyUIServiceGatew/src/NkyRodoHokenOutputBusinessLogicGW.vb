' Loads output screen data for a given actionkbn by naming GetData for the inherited Invoke and
' casting the reply to NkyRodoHokenOutputResultData.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyRodoHokenOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 労働保険料算定表画面初期表示時に行うデータの取得を行うために、
    ''' 業務ロジッククラスのメソッドを呼び出します(社員用)
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                             ByVal actionkbn As Integer) As NkyRodoHokenOutputResultData

        Return CType(Me.Invoke(userContext, "GetData", actionkbn), NkyRodoHokenOutputResultData)
    End Function
End Class
