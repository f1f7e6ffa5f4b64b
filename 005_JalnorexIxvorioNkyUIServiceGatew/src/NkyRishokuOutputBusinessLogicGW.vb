' Loads retirement output data through the inherited Invoke. The full GetData forwards nine values
' after the context. The shorter overload calls it with fixed values for the last three, so both
' end in the same single Invoke call.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyRishokuOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 退職時条件画面初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal risCmmInfo As NkyRishokuOutputCustomInfo, _
                            ByVal ShikakuFrom As String, _
                            ByVal ShikakuTo As String, _
                            ByVal listcount As Integer, _
                            ByVal CmmInfo As NkyCommonSelectCustomInfo, _
                            ByVal jimushoID As String, _
                            ByVal naibuID As Integer, _
                            ByVal kanriID As Integer) As NkyRishokuOutputResultData

        ' The receiving method gets the nine values by position. jimushoID, naibuID and kanriID
        ' are the only ones the short overload fixes.
        Return CType(Me.Invoke(userContext, "GetData", actionKbn, risCmmInfo, ShikakuFrom, ShikakuTo, listcount, CmmInfo, jimushoID, naibuID, kanriID), NkyRishokuOutputResultData)
    End Function
    ''' <summary>
    ''' 退職時条件画面初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                           ByVal actionKbn As Integer, _
                           ByVal risCmmInfo As NkyRishokuOutputCustomInfo, _
                           ByVal ShikakuFrom As String, _
                           ByVal ShikakuTo As String, _
                           ByVal listcount As Integer, _
                           ByVal CmmInfo As NkyCommonSelectCustomInfo) As NkyRishokuOutputResultData
        ' Fills jimushoID with an empty string and naibuID and kanriID with 0. A seven-argument
        ' call therefore reaches the business logic with "", 0, 0 after CmmInfo.
        Return GetData(userContext, actionKbn, risCmmInfo, ShikakuFrom, ShikakuTo, listcount, CmmInfo, "", 0, 0)
    End Function
End Class
