' Wraps three named calls on the inherited Invoke. GetData takes only the context, while
' GetMeisaiData and SetData also pass an NkyInputSheetParametersData. Both reads return
' NkyShoyoInputSheetResultData, and SetData sends that type back together with the params.
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoInputSheetBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データ情報取得メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShoyoInputSheetResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyShoyoInputSheetResultData)
    End Function

    ''' <summary>
    ''' 締日など賞与入力シートの初期情報取得
    ''' </summary>
    ''' <param name="params">入力シートパラメータークラス</param>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyInputSheetParametersData) As NkyShoyoInputSheetResultData
        ' The params object is the only value after the name, so everything GetMeisaiData selects
        ' on has to be set on it before the call.
        Return CType(Me.Invoke(userContext, "GetMeisaiData", params), NkyShoyoInputSheetResultData)
    End Function

    ''' <summary>
    ''' データ情報設定メソッド
    ''' 入力シート情報を設定する
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    Public Function SetData(ByVal userContext As NkyUserContextData, ByVal inputSheet As NkyShoyoInputSheetResultData, _
                            ByVal params As NkyInputSheetParametersData) As Integer
        ' A Nothing reply converts to 0 rather than throwing, and a reply that can't convert to
        ' Integer throws.
        Return CType(Me.Invoke(userContext, "SetData", inputSheet, params), Integer)
    End Function

End Class
