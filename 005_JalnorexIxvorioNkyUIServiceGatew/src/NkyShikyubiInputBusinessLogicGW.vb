' Gateway for payment-date data, with every method taking NkyUserContextData and forwarding to the
' inherited Invoke under its own name. GetData reads NkyShikyubiInputResultData. SetShikyubiData
' and SetShainShikyubiData write that object back, selected by kyuyoShoyoKbn. Separate bulk
' methods update the employee master or the detail rows for one month (tsuki) or one bonus round
' (kai). UpdateMeisaiShikyubi sets a single given date.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShikyubiInputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' The three filters go to Invoke in the order kyuyoShoyoKbn, isNeedShainShikyubi, kanriID.
    ''' </summary>
    Public Function GetData(ByVal usercontext As NkyUserContextData, ByVal kyuyoShoyoKbn As String, ByVal isNeedShainShikyubi As Boolean, ByVal kanriID As Integer) As NkyShikyubiInputResultData
        Return Me.Invoke(usercontext, "GetData", kyuyoShoyoKbn, isNeedShainShikyubi, kanriID)
    End Function

    ''' <summary>
    ''' 支給日データを更新（更新の実行）
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="shikyubiInputData"></param>
    ''' <param name="kyuyoShoyoKbn"></param>
    ''' <remarks></remarks>
    Public Sub SetShikyubiData(ByVal usercontext As NkyUserContextData, ByVal shikyubiInputData As NkyShikyubiInputResultData, ByVal kyuyoShoyoKbn As String)
        ' Unlike SetShainShikyubiData, no management ID is sent here, only the data object and the
        ' salary/bonus class.
        Me.Invoke(usercontext, "SetShikyubiData", shikyubiInputData, kyuyoShoyoKbn)
    End Sub


    ''' <summary>
    ''' 社員マスタの給与支給日データを更新（更新の実行）
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="shikyubiInputData"></param>
    ''' <param name="kyuyoShoyoKbn"></param>
    ''' <remarks></remarks>
    Public Sub SetShainShikyubiData(ByVal usercontext As NkyUserContextData, ByVal shikyubiInputData As NkyShikyubiInputResultData, ByVal kyuyoShoyoKbn As String, ByVal kanriID As Integer)
        Me.Invoke(usercontext, "SetShainShikyubiData", shikyubiInputData, kyuyoShoyoKbn, kanriID)
    End Sub

    ''' <summary>
    ''' 社員マスタの給与支給日データを一括更新
    ''' </summary>
    ''' <param name="usercontext"></param>
    Public Sub IkkatsuUpdateShainKyuyoShikyubi(ByVal usercontext As NkyUserContextData, ByVal tsuki As Integer, ByVal kanriID As Integer)
        ' The salary bulk update takes tsuki and the bonus bulk update below takes kai, so pass
        ' the count that matches the method.
        Me.Invoke(usercontext, "IkkatsuUpdateShainKyuyoShikyubi", tsuki, kanriID)
    End Sub

    ''' <summary>
    ''' 社員マスタの賞与支給日データを一括更新
    ''' </summary>
    ''' <param name="usercontext"></param>
    Public Sub IkkatsuUpdateShainShoyoShikyubi(ByVal usercontext As NkyUserContextData, ByVal kai As Integer, ByVal kanriID As Integer)
        Me.Invoke(usercontext, "IkkatsuUpdateShainShoyoShikyubi", kai, kanriID)
    End Sub

    ''' <summary>
    ''' 給与明細データの支給日データを一括更新
    ''' </summary>
    ''' <param name="usercontext"></param>
    Public Sub IkkatsuUpdateKyuyoMeisaiShikyubi(ByVal usercontext As NkyUserContextData, ByVal tsuki As Integer, ByVal kanriID As Integer, ByVal updateMitorokuMeisaiOnlyFlg As Boolean)
        ' updateMitorokuMeisaiOnlyFlg is forwarded as the last argument and is not interpreted
        ' here.
        Me.Invoke(usercontext, "IkkatsuUpdateKyuyoMeisaiShikyubi", tsuki, kanriID, updateMitorokuMeisaiOnlyFlg)
    End Sub

    ''' <summary>
    ''' 賞与明細データの支給日データを一括更新
    ''' </summary>
    ''' <param name="usercontext"></param>
    Public Sub IkkatsuUpdateShoyoMeisaiShikyubi(ByVal usercontext As NkyUserContextData, ByVal kai As Integer, ByVal kanriID As Integer, ByVal updateMitorokuMeisaiOnlyFlg As Boolean)
        Me.Invoke(usercontext, "IkkatsuUpdateShoyoMeisaiShikyubi", kai, kanriID, updateMitorokuMeisaiOnlyFlg)
    End Sub

    Public Sub UpdateMeisaiShikyubi(ByVal usercontext As NkyUserContextData, ByVal kyuyoShoyoKbn As String, ByVal tsuki As Integer, ByVal kai As Integer, ByVal kanriID As Integer, ByVal shikyubi As Date)
        ' Both tsuki and kai are always sent together with kyuyoShoyoKbn, so a caller must supply
        ' both even when only one applies to the chosen class.
        Me.Invoke(usercontext, "UpdateMeisaiShikyubi", kyuyoShoyoKbn, tsuki, kai, kanriID, shikyubi)
    End Sub
End Class
