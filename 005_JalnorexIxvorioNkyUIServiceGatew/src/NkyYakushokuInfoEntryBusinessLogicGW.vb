Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' BusinessLogicにアクセスするためのクラス。
''' </summary>
''' <remarks></remarks>
Public Class NkyYakushokuInfoEntryBusinessLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase

    ''' <summary>
    ''' 役職情報を取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト。</param>
    ''' <returns>役職情報.</returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As UserContextData) As NkyYakushokuResultData

        ' A null reply stays Nothing, and a reply of another type throws InvalidCastException.
        Return CType(Me.Invoke(userContext, "GetData"), NkyYakushokuResultData)

    End Function

    ''' <summary>
    ''' 役職情報を登録する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">役職情報。</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyYakushokuResultData)

        ' Pass the NkyYakushokuResultData shape that GetData returns. No check is made on it
        ' before it is sent.
        Me.Invoke(userContext, "SetData", resultData)

    End Sub

End Class
