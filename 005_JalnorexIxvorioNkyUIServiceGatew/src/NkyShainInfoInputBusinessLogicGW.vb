' Gateway for employee input data, each method forwarding to the inherited Invoke under its own
' name. GetData, SetData and UpdateSpecialKojo exchange NkyShainInfoInputResultData, with
' UpdateSpecialKojo returning a new object. Separate calls fetch the salary and bonus detail sets,
' and UpdateMeisaiData sends both back together with the management ID. KIND_SHAININFO_INPUT is
' one actionKbn value that callers can pass to GetData.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShainInfoInputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>actionKbn of GetData that reads the employee headers (code, status, KanriID) of the client.</summary>
    Public Const KIND_SHAININFO_INPUT As Integer = 5


    ''' <summary>
    ''' kanriID defaults to 0 when omitted, and that 0 is still forwarded, so Invoke always receives
    ''' both actionKbn and kanriID.
    ''' </summary>
    Public Function GetData(ByVal userContext As UserContextData, ByVal actionKbn As Integer, Optional ByVal kanriID As Integer = 0) As NkyShainInfoInputResultData
        Return Me.Invoke(userContext, "GetData", actionKbn, kanriID)
    End Function


    ''' <summary>
    ''' 月次・定期情報を取得するメソッドです。
    ''' </summary>
    ''' <param name="userContext">ユーザ情報</param>
    ''' <param name="naibuID">内部ID(直近月次ID)</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTsukinTeikiData(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal kanriID As Integer) As NkyShainTsukinTeikiData
        ' naibuID is sent before kanriID, which is the reverse of the order the other ID-taking
        ' methods here might suggest, so keep the order when editing.
        Return Me.Invoke(userContext, "GetTsukinTeikiData", naibuID, kanriID)
    End Function

    ''' <summary>
    ''' Both optional arguments are always forwarded, so an omitted call sends kanriID 0 and
    ''' isDelete False rather than leaving them out.
    ''' </summary>
    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyShainInfoInputResultData, Optional ByVal kanriID As Integer = 0, Optional ByVal isDelete As Boolean = False)
        Me.Invoke(userContext, "SetData", resultData, kanriID, isDelete)
    End Sub

    ''' <summary>
    ''' 特定適用事業所関連情報を取得するメソッドです。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTokuteiTekiyoJigyoshoKubun(ByVal userContext As NkyUserContextData) As Boolean
        ' The context must be NkyUserContextData, and the flag comes back typed as Boolean.
        Return Me.Invoke(userContext, "GetTokuteiTekiyoJigyoshoKubun")
    End Function

    ''' <summary>
    ''' 給与・賞与明細データの再計算（住民税特別徴収額再計算）を実行するメソッドです。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <param name="kanriID"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Function UpdateSpecialKojo(ByVal userContext As UserContextData, ByVal resultData As NkyShainInfoInputResultData, ByVal kanriID As Integer) As NkyShainInfoInputResultData
        ' The result is a returned NkyShainInfoInputResultData, so callers should use the return
        ' value rather than expect resultData itself to change.
        Return Me.Invoke(userContext, "UpdateSpecialKojo", resultData, kanriID)
    End Function

    Public Function GetKyuyoMeisaiData(ByVal userContext As UserContextData, ByVal kanriID As Integer) As NkyKyuyoMeisaiData
        Return Me.Invoke(userContext, "GetKyuyoMeisaiData", kanriID)
    End Function

    Public Function GetShoyoMeisaiData(ByVal userContext As UserContextData, ByVal kanriID As Integer) As NkyShoyoMeisaiData
        Return Me.Invoke(userContext, "GetShoyoMeisaiData", kanriID)
    End Function

    ''' <summary>
    ''' The salary set goes first and the bonus set second, matching the return types of
    ''' GetKyuyoMeisaiData and GetShoyoMeisaiData.
    ''' </summary>
    Public Sub UpdateMeisaiData(ByVal userContext As UserContextData, ByVal kyuyoMeisaiDS As NkyKyuyoMeisaiData, ByVal shoyoMeisaiDS As NkyShoyoMeisaiData, ByVal kanriID As Integer)
        Me.Invoke(userContext, "UpdateMeisaiData", kyuyoMeisaiDS, shoyoMeisaiDS, kanriID)
    End Sub
End Class
