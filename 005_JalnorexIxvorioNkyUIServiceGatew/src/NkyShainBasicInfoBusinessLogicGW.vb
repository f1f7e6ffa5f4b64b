' Gateway for several separate lookups and one insert, each a direct pass-through to the inherited
' Invoke with the operation name equal to the method name. The methods share no state. Some take
' NkyUserContextData and others the base UserContextData. Results come back typed as
' CmmZipCodeData, Boolean, String or DataSet depending on the method.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShainBasicInfoBusinessLogicGW
    Inherits ServiceGatewayBase


    ''' <summary>
    ''' The zip code string is forwarded unchanged, and the context here must be NkyUserContextData.
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal zipCode As String) As CmmZipCodeData
        Return Me.Invoke(userContext, "GetData", zipCode)
    End Function

    ''' <summary>
    ''' 指定された退職日以降の処理済み退職者明細データがあるか判定します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="taishokuYmd">判定する退職日</param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Public Function IsExistsTaishokuAfterMeisai(ByVal userContext As NkyUserContextData, ByVal kanriID As Integer, ByVal taishokuYmd As DateTime) As Boolean
        ' The retirement date goes to Invoke as a DateTime together with the management ID, in
        ' that order.
        Return Me.Invoke(userContext, "IsExistsTaishokuAfterMeisai", kanriID, taishokuYmd)
    End Function

    ''' <summary>
    ''' 移行処理区分の値を取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns>移行処理区分の値</returns>
    ''' <remarks></remarks>
    Public Function GetIkoKbn(ByVal userContext As UserContextData) As String
        Return Me.Invoke(userContext, "GetIkoKbn")
    End Function

    ''' <summary>
    ''' IsExistsShichosonCode and InsertShichoson are separate calls, and nothing in this class runs
    ''' the check before the insert. A caller that needs to avoid duplicates must call
    ''' IsExistsShichosonCode first.
    ''' </summary>
    Public Function IsExistsShichosonCode(ByVal userContext As UserContextData, ByVal shichosonCode As String) As Boolean
        Return Me.Invoke(userContext, "IsExistsShichosonCode", shichosonCode)
    End Function

    ''' <summary>
    ''' The code and the name are forwarded in that order, and the Sub discards Invoke's result.
    ''' </summary>
    Public Sub InsertShichoson(ByVal userContext As UserContextData, ByVal shichosonCode As String, ByVal shichosonName As String)
        Me.Invoke(userContext, "InsertShichoson", shichosonCode, shichosonName)
    End Sub

    ''' <summary>
    ''' The list comes back as an untyped DataSet, so callers read its tables and columns by name.
    ''' </summary>
    Public Function GetShichoson(ByVal userContext As UserContextData) As DataSet
        Return Me.Invoke(userContext, "GetShichoson")
    End Function

    ''' <summary>
    ''' 指定された市町村コードのデータを取得し、都道府県市区町村名を返します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="shichosonCode">市町村コード</param>
    ''' <returns>都道府県市区町村名</returns>
    ''' <remarks></remarks>
    Public Function GetShikuchosonName(ByVal userContext As UserContextData, ByVal shichosonCode As String) As String
        ' Only the municipality code is sent, and the returned name is typed as String.
        Return Me.Invoke(userContext, "GetShikuchosonName", shichosonCode)
    End Function

End Class
