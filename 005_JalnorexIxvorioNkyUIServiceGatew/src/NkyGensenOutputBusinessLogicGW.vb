' Reads the output record and writes print settings, both through the inherited Invoke with the
' Nky user context.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 源泉徴収票出力 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyGensenOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyGensenOutputResultData
        ' The reply must be a NkyGensenOutputResultData or Nothing, or CType throws.
        Return CType(Me.Invoke(userContext, "GetData"), NkyGensenOutputResultData)
    End Function

    ''' <summary>
    ''' 印刷設定の書き込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SetPrintSettingData(ByVal userContext As NkyUserContextData, ByVal basicInfoData As NkyBasicInfoData) As DataSet
        ' The reply is cast to NkyBasicInfoData and then returned typed as DataSet. A reply of any
        ' other type throws InvalidCastException before it reaches the caller.
        Return CType(Me.Invoke(userContext, "SetPrintSettingData", basicInfoData), NkyBasicInfoData)
    End Function

End Class
