' Sends one employee input record to a single operation and returns the typed record that comes
' back.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyCreateShainLogicGW サービスゲートウェイクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyCreateShainLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 社員登録処理
    ''' </summary>
    ''' <returns>NkyShainInfoInputResultData</returns>
    ''' <remarks></remarks>
    Public Function CreateShain(ByVal usercontext As NkyUserContextData, ByVal ds As NkyShainInfoInputResultData) As NkyShainInfoInputResultData
        ' Callers get whatever Invoke returns, cast to the same type as ds. Any other reply type
        ' makes CType throw.
        Return CType(Me.Invoke(usercontext, "CreateShain", ds), NkyShainInfoInputResultData)
    End Function

End Class
