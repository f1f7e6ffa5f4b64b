' Reads the calculation table screen data for an actionKbn with GetData and sends the result
' object back with SetData, both by method name through the inherited Invoke.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkySanteiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 所得税控除・社会保険控除算定表一覧画面初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData, _
                            ByVal actionKbn As Integer) As NkySanteiOutputResultData

        Return CType(Me.Invoke(userContext, "GetData", actionKbn), NkySanteiOutputResultData)

    End Function

    ''' <summary>
    ''' 業務ロジッククラスに情報を登録します。
    ''' </summary>
    Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, _
                       ByVal resultData As NkySanteiOutputResultData)

        ' Any reply from Invoke is discarded.
        Me.Invoke(userContext, "SetData", resultData)

    End Sub

End Class
