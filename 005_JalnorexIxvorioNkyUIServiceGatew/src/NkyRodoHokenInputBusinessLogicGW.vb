' Moves an NkyRodoHokenInputResultData between the input screen and its business logic. GetData
' loads one for an actionkbn, and SetData and ConstructMeisai send one and get back a result of
' the same type. CalcMeisaiRow instead sends a separate calculation object with a row ID. All four
' calls go through the inherited Invoke by method name.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyRodoHokenInputBusinessLogicGW
    Inherits ServiceGatewayBase


    Public Function GetData(ByVal userContext As NkyUserContextData, _
                         ByVal actionkbn As Integer) As NkyRodoHokenInputResultData

        Return CType(Me.Invoke(userContext, "GetData", actionkbn), NkyRodoHokenInputResultData)
    End Function

    ''' <summary>
    ''' Returns the object Invoke hands back, cast to the same type as ds, rather than returning
    ''' nothing.
    ''' </summary>
    Public Function SetData(ByVal userContext As NkyUserContextData, _
                         ByVal ds As NkyRodoHokenInputResultData) As NkyRodoHokenInputResultData

        Return CType(Me.Invoke(userContext, "SetData", ds), NkyRodoHokenInputResultData)
    End Function

    ''' <summary>
    ''' 計算式明細の行化を行う
    ''' </summary>
    Public Function ConstructMeisai(ByVal userContext As NkyUserContextData, _
                                    ByVal ds As NkyRodoHokenInputResultData) As NkyRodoHokenInputResultData

        Return CType(Me.Invoke(userContext, "ConstructMeisai", ds), NkyRodoHokenInputResultData)
    End Function

    ''' <summary>
    ''' 総合計クラスの明細変更共通算定処理を呼び出し、各合計の値を動的に変更する
    ''' </summary>
    Public Sub CalcMeisaiRow(ByVal usercontext As NkyUserContextData, _
                             ByVal rodoHokenSanteiData As NkyRodoHokenSanteiData, _
                             ByVal meisaiID As Integer)

        ' No result comes back; meisaiID is sent after the calculation object.
        Me.Invoke(usercontext, "CalcMeisaiRow", rodoHokenSanteiData, meisaiID)

    End Sub

End Class
