' Gateway for two reads. GetData takes a Hashtable of parameters built by the caller.
' GetBasicInfoData takes only the user context and returns a plain DataSet.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Collections

''' <summary>
''' 賃金台帳出力 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyChinginOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal paramList As Hashtable) As NkyChinginOutputResultData
        ' The Hashtable is not read here and goes to Invoke as a single argument after the
        ' operation name.
        Return CType(Me.Invoke(userContext, "GetData", paramList), NkyChinginOutputResultData)
    End Function

    ''' <summary>
    ''' 出力項目の基本情報の読み込み
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetBasicInfoData(ByVal userContext As Framework.Data.UserContextData) As DataSet
        ' Unlike the CType used elsewhere, DirectCast allows no conversion. The reply must already
        ' be a DataSet or derive from one, or an InvalidCastException is thrown.
        Return DirectCast(Me.Invoke(userContext, "GetBasicInfoData"), DataSet)
    End Function

End Class
