' Fetches menu control data by naming GetMenuControlData for the inherited Invoke and casting the
' reply to NkyMenuControlData.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyMenuControlLogicGW


    Inherits ServiceGatewayBase

    ''' <summary>
    ''' メニュー制御データを取得します。
    ''' </summary>
    Public Function GetMenuControlData(ByVal userContext As Framework.Data.UserContextData) As NkyMenuControlData
        Return CType(Me.Invoke(userContext, "GetMenuControlData"), NkyMenuControlData)
    End Function

End Class
