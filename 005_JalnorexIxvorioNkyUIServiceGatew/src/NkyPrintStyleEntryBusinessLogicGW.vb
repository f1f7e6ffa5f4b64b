' Reads print style settings with GetData and sends the edited NkyPrintStyleEntryResultData back
' with SetData, both by method name through the inherited Invoke.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 印刷設定登録業務ロジッククラスへのGWクラス
''' </summary>
Public Class NkyPrintStyleEntryBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 印刷設定データの取得を行うためにビジネスロジッククラスのメソッドを呼び出します。
    ''' </summary>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyPrintStyleEntryResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyPrintStyleEntryResultData)
    End Function

    ''' <summary>
    ''' ユーザーによる入力値の確定・保存を行うためにビジネスロジッククラスのメソッドを呼び出します。
    ''' </summary>
    Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, _
                       ByVal resultData As NkyPrintStyleEntryResultData)
        ' Any reply is ignored; the edited data travels in this direction only.
        Me.Invoke(userContext, "SetData", resultData)
    End Sub
End Class
