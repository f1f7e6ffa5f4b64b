' Connects the year-end link settings screen to its business logic. GetData reads an
' NkyNenchoRendoSettingResultData, and SetData and SetRendoData each send one back under different
' method names. GetNkyNenchoAutoRendoKbn and DeleteNenchoShainData return flags. Every call goes
' through the inherited Invoke with the method name as a string.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyNenchoRendoSettingBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 年調連動設定データの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyNenchoRendoSettingResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyNenchoRendoSettingResultData)
    End Function

    ''' <summary>
    ''' 業務ロジッククラスに入力項目の値を設定します。
    ''' </summary>
    Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, _
                       ByVal resultData As NkyNenchoRendoSettingResultData)
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

    ''' <summary>
    ''' 業務ロジッククラスのSetRendoDataメソッドを呼び出します。
    ''' </summary>
    Public Sub SetRendoData(ByVal userContext As Framework.Data.UserContextData, _
                            ByVal resultData As NkyNenchoRendoSettingResultData)
        ' Takes the same argument type as SetData; only the name string tells the two calls apart.
        Me.Invoke(userContext, "SetRendoData", resultData)
    End Sub

    ''' <summary>
    ''' 業務ロジッククラスのGetNkyNenchoAutoRendoKbnメソッドを呼び出します。
    ''' </summary>
    Public Function GetNkyNenchoAutoRendoKbn(ByVal userContext As Framework.Data.UserContextData) As Boolean
        Return CType(Me.Invoke(userContext, "GetNkyNenchoAutoRendoKbn"), Boolean)
    End Function

    ''' <summary>
    ''' 業務ロジッククラスのDeleteNenchoShainDataメソッドを呼び出します。
    ''' </summary>
    ''' <param name="userContext">勤怠のユーザコンテキスト</param>
    ''' <param name="nenUserContext">年調のユーザコンテキスト</param>
    Public Function DeleteNenchoShainData(ByVal userContext As Framework.Data.UserContextData, _
                                          ByVal nenUserContext As Framework.Data.UserContextData, _
                                          ByVal hasMyNumberParmission As Boolean) As Boolean
        ' Besides the context given to Invoke, a second context and the permission flag are sent
        ' as plain arguments in that order. A Nothing reply casts to False.
        Return CType(Me.Invoke(userContext, "DeleteNenchoShainData", nenUserContext, hasMyNumberParmission), Boolean)
    End Function
End Class
