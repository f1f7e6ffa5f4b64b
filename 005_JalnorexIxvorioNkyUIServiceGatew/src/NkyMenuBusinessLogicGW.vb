' Gives the menu screen four calls into its business logic. GetData and SetData move an
' NkyMenuResultData out and back, and CheckGyoseiku returns the same type that ChangeGyoseiku
' takes. The first pair takes the framework user context, and the second pair requires
' NkyUserContextData.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyMenuBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' メニュー画面の業務ロジッククラスからデータを取得します。
    ''' </summary>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyMenuResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyMenuResultData)
    End Function

    ''' <summary>
    ''' メニュー画面の業務ロジッククラスへデータを格納します。
    ''' </summary>
    Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, _
                       ByVal resultData As NkyMenuResultData)
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

    ''' <summary>
    ''' 業務ロジッククラスを呼び出し行政区の更新チェックを行います
    ''' </summary>
    Public Function CheckGyoseiku(ByVal userContext As NkyUserContextData) As NkyMenuResultData
        Return CType(Me.Invoke(userContext, "CheckGyoseiku"), NkyMenuResultData)
    End Function

    ''' <summary>
    ''' 行政区の更新処理を行います
    ''' </summary>
    Public Sub ChangeGyoseiku(ByVal userContext As NkyUserContextData, ByVal menuResultData As NkyMenuResultData)
        ' The result of Invoke is ignored, so ChangeGyoseiku reports nothing back to the caller.
        Invoke(userContext, "ChangeGyoseiku", menuResultData)
    End Sub
End Class
