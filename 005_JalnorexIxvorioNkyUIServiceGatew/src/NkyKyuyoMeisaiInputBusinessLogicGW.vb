' Wraps the largest set of calls in this group, all routed through the inherited Invoke with an
' operation name and an argument array. Most take an NkyMeisaiInputParametersData. GetData,
' GetShainList, GetBasicList and GetOutputStyle return an NkyKyuyoMeisaiInputResultData, while
' GetShainMeisaiData and GetShainKyuyoKomoku receive one. Integer, Date and String replies go
' through CType, where Nothing becomes 0, Date.MinValue or Nothing.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoMeisaiInputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As NkyUserContextData) _
    As NkyKyuyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetData"), _
                        NkyKyuyoMeisaiInputResultData)
    End Function


    Public Function SetData(ByVal userContext As NkyUserContextData, ByVal meisaiInput As NkyKyuyoMeisaiInputResultData) As Integer
        Return CType(Me.Invoke(userContext, "SetData", New Object() {meisaiInput}), Integer)
    End Function

    Public Function GetKyuyoShikyubiData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As _
            NkyKyuyoMeisaiInputResultData
        Return _
            CType(
                Me.Invoke(userContext, "GetKyuyoShikyubiData",
                          New Object() {params}), NkyKyuyoMeisaiInputResultData)
    End Function


    Public Function UpdLockFlg(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal shoriKbn As Integer, ByVal value As Integer) As Integer
        ' shoriKbn and value travel as separate Integers after params.
        Return CType(Me.Invoke(userContext, "UpdLockFlg", New Object() {params, shoriKbn, value}), Integer)
    End Function


    Public Function GetKakoMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer()
        ' CType to Integer() succeeds only for an Integer array or Nothing; a Long() reply, for
        ' example, throws InvalidCastException.
        Return CType(Me.Invoke(userContext, "GetKakoMeisaiCount", New Object() {params}), Integer())
    End Function
    Public Function GetShainList(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiInputResultData
        Return CType(Me.Invoke(userContext, "GetShainList", New Object() {params}), NkyKyuyoMeisaiInputResultData)
    End Function
    Public Function GetBasicList(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Return DirectCast(Me.Invoke(userContext, "GetBasicList"), NkyKyuyoMeisaiInputResultData)
    End Function
    Public Function GetKomonsakiInfo(ByVal usercontext As NkyUserContextData) As CmmKomonsakiInfoData
        ' Returns a CmmKomonsakiInfoData rather than the result type, fetched from the user
        ' context alone.
        Return DirectCast(Me.Invoke(usercontext, "GetKomonsakiInfo"), CmmKomonsakiInfoData)
    End Function
    Public Function SelectShainData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As DataSet
        Return DirectCast(Me.Invoke(userContext, "SelectShainData", New Object() {params}), DataSet)
    End Function

    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData,
                                  ByVal params As NkyMeisaiInputParametersData) As NkyKyuyoMeisaiData
        Return DirectCast(Me.Invoke(userContext, "GetMeisaiData",
                                    New Object() {params}), NkyKyuyoMeisaiData)
    End Function

    Public Function GetShainMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal result As NkyKyuyoMeisaiInputResultData, ByVal create As Boolean, ByVal torokuHoshiki As Boolean) As Integer
        ' result travels in the array after params and before the create and torokuHoshiki flags.
        ' Only the Integer reply comes back, 0 when Invoke returns Nothing.
        Return CType(Me.Invoke(userContext, "GetShainMeisaiData", New Object() {params, result, create, torokuHoshiki}), Integer)
    End Function


    Public Function MeisaiToroku(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal meisaiInput As NkyKyuyoMeisaiInputResultData, ByVal torokuHoshiki As Boolean) As Integer
        Return CType(Me.Invoke(userContext, "MeisaiToroku", New Object() {params, meisaiInput, torokuHoshiki}), Integer)
    End Function

    Public Sub GetShainKyuyoKomoku(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal result As NkyKyuyoMeisaiInputResultData)
        ' No value is returned, so the caller keeps only the result object it passed in.
        Me.Invoke(userContext, "GetShainKyuyoKomoku", New Object() {params, result})
    End Sub

    Public Function GetShahoMsg(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal kyuyoCalcData As NkyKyuyoCalcResultData) As String
        ' kyuyoCalcData is the type that NkyKyuyoCalcLogicGW.GetKyuyoCalcData returns.
        Return CType(Me.Invoke(userContext, "GetShahoMsg", New Object() {params, kyuyoCalcData}), String)
    End Function


    Public Function Delete(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData, ByVal reCalcKbn As Boolean) As DataRow()
        ' CType to DataRow() accepts a DataRow array, an array of a derived row type by
        ' covariance, or Nothing.
        Return CType(Me.Invoke(userContext, "Delete", New Object() {params, reCalcKbn}), DataRow())
    End Function


    Public Function GetYokuGetsuCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        Return CType(Me.Invoke(userContext, "GetYokuGetsuCount", New Object() {params}), Integer)
    End Function

    Public Function GetKakuGetsuCount(ByVal userContext As NkyUserContextData) As DataSet
        ' Returns a DataSet, not an Integer like GetYokuGetsuCount, and takes no params.
        Return DirectCast(Me.Invoke(userContext, "GetKakuGetsuCount"), DataSet)
    End Function

    Public Function GetOutputStyle(ByVal userContext As NkyUserContextData) As NkyKyuyoMeisaiInputResultData
        Return DirectCast(Me.Invoke(userContext, "GetOutputStyle"), NkyKyuyoMeisaiInputResultData)
    End Function

    Public Function GetShainKyuyoShikyuubi(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Date
        ' A Nothing reply becomes Date.MinValue rather than an exception, and a String reply is
        ' parsed as a date.
        Return CType(Me.Invoke(userContext, "GetShainKyuyoShikyuubi", New Object() {params}), Date)
    End Function

    Public Sub DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData)
        ' Takes no params, so the scope of the deletion comes from the user context and the remote
        ' side.
        Me.Invoke(userContext, "DeleteMitorokuMeisai")
    End Sub

    Public Function GetTorokuMeisaiCount(ByVal userContext As NkyUserContextData, ByVal params As NkyMeisaiInputParametersData) As Integer
        Return CType(Me.Invoke(userContext, "GetTorokuMeisaiCount", New Object() {params}), Integer)
    End Function

    Public Function GetChohyoYoshiki(ByVal userContext As NkyUserContextData, ByVal tsuki As Integer) As String
        Return CType(Me.Invoke(userContext, "GetChohyoYoshiki", New Object() {tsuki}), String)
    End Function

    Public Sub UpdateShainJyuminzei(ByVal userContext As NkyUserContextData)
        ' Same operation name and shape as NkyKyuyoInputSheetBusinessLogicGW.UpdateShainJyuminzei.
        Me.Invoke(userContext, "UpdateShainJyuminzei")
    End Sub

End Class
