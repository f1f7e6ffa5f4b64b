Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' BusinessLogicにアクセスするためのクラス。
''' </summary>
''' <remarks></remarks>
Public Class NkyZeiritsuInfoBussinessLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase

    ''' <summary>
    ''' データを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As UserContextData) As NkyZeiritsuInfoResultData

        ' A null reply stays Nothing after CType, and a reply of another type throws
        ' InvalidCastException.
        Return CType(Me.Invoke(userContext, "GetData"), NkyZeiritsuInfoResultData)

    End Function

    ''' <summary>
    ''' データを登録する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="nkyZeiData">登録するデータ</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As UserContextData, ByVal nkyZeiData As NkyZeiritsuInfoResultData)

        ' Any value the server returns is dropped. Callers call GetData again to see what was
        ' stored.
        Me.Invoke(userContext, "SetData", nkyZeiData)

    End Sub

End Class
