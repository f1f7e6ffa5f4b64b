' Each method here is a thin wrapper that passes the user context, its own name as a string and
' its arguments to the inherited Invoke, then casts the reply with CType. Most calls take an
' NkyMeisaiInputParametersData, so one params object can go through lookups, lock updates and
' deletion alike. Reference-typed replies stay Nothing when Invoke returns Nothing. The Integer
' and DateTime results fall to their default values instead.
Imports System
Imports System.Web.Services
Imports System.Data

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoMeisaiInputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShoyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetData"), NkyShoyoMeisaiInputResultData)
    End Function

    Public Function SetData(ByVal userContext As NkyUserContextData, ByVal meisaiInput As NkyShoyoMeisaiInputResultData) As Integer
        Return CType(Me.Invoke(userContext, "SetData", meisaiInput), Integer)
    End Function

#Region "明細入力"
    Public Function GetShoyoShikyubiData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetShoyoShikyubiData", params), NkyShoyoMeisaiInputResultData)
    End Function

    ''' <summary>
    ''' shoriKbn and value pass straight through with no range check, and the Integer reply becomes
    ''' 0 if Invoke returns Nothing.
    ''' </summary>
    Public Function UpdLockFlg(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal shoriKbn As Integer, ByVal value As Integer) As Integer
        Return CType(Me.Invoke(userContext, "UpdLockFlg", params, shoriKbn, value), Integer)
    End Function

    ''' <summary>
    ''' The reply must itself be an Integer array. An array of another element type, such as Long,
    ''' throws rather than converting element by element.
    ''' </summary>
    Public Function GetKakoMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer()
        Return CType(Me.Invoke(userContext, "GetKakoMeisaiCount", params), Integer())
    End Function

    Public Function GetShainList(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetShainList", params), NkyShoyoMeisaiInputResultData)
    End Function

    ''' <summary>
    ''' Unlike the other reads here, the reply is cast to NkyKyuyoMeisaiInputResultData, so callers
    ''' receive that type and not an NkyShoyo result.
    ''' </summary>
    Public Function GetBasicList(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetBasicList"), NkyKyuyoMeisaiInputResultData)
    End Function

    Public Function GetKomonsakiInfo(ByVal userContext As NkyUserContextData) As CmmKomonsakiInfoData
        Return CType(Me.Invoke(userContext, "GetKomonsakiInfo"), CmmKomonsakiInfoData)
    End Function

    Public Function SelectShainData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As DataSet
        Return CType(Me.Invoke(userContext, "SelectShainData", params), DataSet)
    End Function

    ''' <summary>
    ''' 賞与明細データ検索取得
    ''' </summary>
    ''' <param name="userContext">接続プロバイダ情報</param>
    ''' <returns>賞与明細データ</returns>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiData
        Return CType(Me.Invoke(userContext, "GetMeisaiData", params), NkyShoyoMeisaiData)
    End Function

    ''' <summary>
    ''' The caller's own result object is one of the four values after the name. The Integer reply
    ''' is 0 if Invoke returns Nothing.
    ''' </summary>
    Public Function GetShainMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal result As NkyShoyoMeisaiInputResultData, ByVal create As Boolean, ByVal torokuHoshiki As Boolean) As Integer
        Return CType(Me.Invoke(userContext, "GetShainMeisaiData", params, result, create, torokuHoshiki), Integer)
    End Function

    ''' <summary>
    ''' The reply must be a DataRow array to pass the cast. A Nothing reply comes back as Nothing,
    ''' so callers should check it before iterating.
    ''' </summary>
    Public Function Delete(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal reCalcKbn As Boolean) As DataRow()
        Return CType(Me.Invoke(userContext, "Delete", params, reCalcKbn), DataRow())
    End Function

    Public Function GetYokuGetsuCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        Return CType(Me.Invoke(userContext, "GetYokuGetsuCount", params), Integer)
    End Function

    ''' <summary>
    ''' Unlike the neighbouring count methods, this one takes no params and returns a DataSet rather
    ''' than an Integer.
    ''' </summary>
    Public Function GetKakuGetsuCount(ByVal userContext As NkyUserContextData) As DataSet
        Return CType(Me.Invoke(userContext, "GetKakuGetsuCount"), DataSet)
    End Function

    Public Function GetOutputStyle(ByVal userContext As NkyUserContextData) As NkyShoyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetOutputStyle"), NkyShoyoMeisaiInputResultData)
    End Function

    ''' <summary>
    ''' A Nothing reply converts to the default DateTime value instead of throwing, so a missing
    ''' date can look like a real one.
    ''' </summary>
    Public Function GetShainShoyoShikyuubi(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As DateTime
        Return CType(Me.Invoke(userContext, "GetShainShoyoShikyuubi", params), DateTime)
    End Function

    Public Sub DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData)
        ' Only the context is sent, so no params from this side narrow the call, and any reply is
        ' discarded.
        MyBase.Invoke(userContext, "DeleteMitorokuMeisai")
    End Sub

    Public Function GetTorokuMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        ' Like GetYokuGetsuCount, a Nothing reply yields 0, so a zero count and a missing reply
        ' look alike.
        Return CType(Me.Invoke(userContext, "GetTorokuMeisaiCount", params), Integer)
    End Function

#End Region
End Class
