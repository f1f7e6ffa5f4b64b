' Reads the screen's initial data with GetData and sends an NkyRodoHokenResultData back with
' SetData, each by method name through the inherited Invoke.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyRodoHokenBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyRodoHokenResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyRodoHokenResultData)
    End Function

    ''' <summary>
    ''' 業務ロジッククラスに入力項目の値を設定します。
    ''' </summary>
    ''' <param name="resultData">条件</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, _
                       ByVal resultData As NkyRodoHokenResultData)
        ' Nothing comes back from this call; the caller keeps its own resultData.
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

End Class
