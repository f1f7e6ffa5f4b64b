' Forwards each call to an operation named by a string through the inherited Invoke, passing the
' user context, that name, and the caller's arguments in the same order as the method's
' parameters, then casts the returned Object to the declared type. No state is kept between calls,
' and every method is a single Invoke. The operation is chosen by the string, not by the method
' name, so renaming a method here does not change which operation runs, and a misspelled name is
' not caught at compile time. Reference-typed results pass Nothing through unchanged, while CType
' throws InvalidCastException for an object of any other type.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' BusinessLogicにアクセスするためのクラス。
''' </summary>
''' <remarks></remarks>
Public Class NkyTextConvertShoriChoiceBusinessLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase

    Public Function GetInitData(ByVal userContext As UserContextData) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetInitData"), NkyTextConvertShoriChoiceResultData)

    End Function

    Public Function GetItem(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetItem", params), NkyTextConvertShoriChoiceResultData)

    End Function

    ''' <summary>
    ''' The params and the item table go to the operation as two positional arguments, in that
    ''' order, after the name "GetOutput".
    ''' </summary>
    Public Function GetOutput(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetOutput", params, items), NkyTextConvertShoriChoiceResultData)

    End Function

    ''' <summary>
    ''' As a Sub it discards whatever Invoke returns, so the caller gets no result object back from
    ''' this operation.
    ''' </summary>
    Public Sub SetCodeToValue(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable, ByVal datas As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceDataTable)

        Me.Invoke(userContext, "SetCodeToValue", params, items, datas)

    End Sub

    ''' <summary>
    ''' The result is cast to String, so a Nothing result stays Nothing rather than becoming an
    ''' empty string.
    ''' </summary>
    Public Function GetCSVHeader(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal ds As NkyTextConvertShoriChoiceData) As String

        Return CType(Me.Invoke(userContext, "GetCSVHeader", params, ds), String)

    End Function

    ''' <summary>
    ''' This overload dispatches under the name "GetItemsCount", while the String overload below
    ''' uses "GetItemCount", so the two reach differently named operations. CType to Integer turns a
    ''' Nothing result into 0, so a caller cannot tell no result from a zero count.
    ''' </summary>
    Public Function GetItemCount(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As Integer

        Return CType(Me.Invoke(userContext, "GetItemsCount", params, items), Integer)

    End Function

    ''' <summary>
    ''' Overload resolution picks this version when the third argument is a String rather than an
    ''' item table.
    ''' </summary>
    Public Function GetItemCount(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal dataKoumokuKbn As String) As Integer

        Return CType(Me.Invoke(userContext, "GetItemCount", params, dataKoumokuKbn), Integer)

    End Function

    ''' <summary>
    ''' columnCount is boxed and sent as the only argument after the operation name.
    ''' </summary>
    Public Function GetInputTable(ByVal userContext As UserContextData, ByVal columnCount As Integer) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetInputTable", columnCount), NkyTextConvertShoriChoiceResultData)

    End Function

    Public Function GetShainInfo(ByVal userContext As UserContextData, ByVal ShainCode As String) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetShainInfo", ShainCode), NkyTextConvertShoriChoiceResultData)

    End Function

    ''' <summary>
    ''' The Integer result follows the same rule as the count methods: a Nothing result becomes 0.
    ''' </summary>
    Public Function SetInput(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal dt As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable) As Integer

        Return CType(Me.Invoke(userContext, "SetInput", params, dt), Integer)

    End Function

    ''' <summary>
    ''' This and the count methods below each send one code or ID, except GetFreeKoumokuCount and
    ''' GetBankShitenCount, which send two. A result of 0 can mean either a zero count or a Nothing
    ''' result from Invoke.
    ''' </summary>
    Public Function GetYakushokuCount(ByVal userContext As UserContextData, ByVal YakushokuID As String) As Integer

        Return CType(Me.Invoke(userContext, "GetYakushokuCount", YakushokuID), Integer)

    End Function

    Public Function GetJigyoshoCount(ByVal userContext As UserContextData, ByVal JigyoshoCode As String) As Integer

        Return CType(Me.Invoke(userContext, "GetJigyoshoCount", JigyoshoCode), Integer)

    End Function

    Public Function GetBukaCount(ByVal userContext As UserContextData, ByVal BukaCode As String) As Integer

        Return CType(Me.Invoke(userContext, "GetBukaCount", BukaCode), Integer)

    End Function

    Public Function GetKoyouKbnCount(ByVal userContext As UserContextData, ByVal KoyouKbnID As String) As Integer

        Return CType(Me.Invoke(userContext, "GetKoyouKbnCount", KoyouKbnID), Integer)

    End Function

    Public Function GetShikyuKbnCount(ByVal userContext As UserContextData, ByVal ShikyuKbnID As String) As Integer

        Return CType(Me.Invoke(userContext, "GetShikyuKbnCount", ShikyuKbnID), Integer)

    End Function

    ''' <summary>
    ''' The Integer FreeMidashiID goes first and the String FreeKoumokuID second, matching the
    ''' parameter order.
    ''' </summary>
    Public Function GetFreeKoumokuCount(ByVal userContext As UserContextData, ByVal FreeMidashiID As Integer, ByVal FreeKoumokuID As String) As Integer

        Return CType(Me.Invoke(userContext, "GetFreeKoumokuCount", FreeMidashiID, FreeKoumokuID), Integer)

    End Function

    Public Function GetShichosonCount(ByVal userContext As UserContextData, ByVal ShichosonCode As String) As Integer

        Return CType(Me.Invoke(userContext, "GetShichosonCount", ShichosonCode), Integer)

    End Function

    Public Function GetTsukinKbnCount(ByVal userContext As UserContextData, ByVal TsukinKbnID As String) As Integer

        Return CType(Me.Invoke(userContext, "GetTsukinKbnCount", TsukinKbnID), Integer)

    End Function

    ''' <summary>
    ''' BankCode precedes ShitenCode here and in GetFurikomiBank. Both are Strings, so swapping them
    ''' at a call site still compiles.
    ''' </summary>
    Public Function GetBankShitenCount(ByVal userContext As UserContextData, ByVal BankCode As String, ByVal ShitenCode As String) As Integer

        Return CType(Me.Invoke(userContext, "GetBankShitenCount", BankCode, ShitenCode), Integer)

    End Function

    Public Function GetFurikomiBank(ByVal userContext As UserContextData, ByVal BankCode As String, ByVal ShitenCode As String) As NkyTextConvertShoriChoiceResultData

        Return CType(Me.Invoke(userContext, "GetFurikomiBank", BankCode, ShitenCode), NkyTextConvertShoriChoiceResultData)

    End Function

    ''' <summary>
    ''' This method and GetTsukinKubunData require the more specific Data.NkyUserContextData instead
    ''' of UserContextData. Each returns its own data type rather than the shared result type.
    ''' </summary>
    Public Function GetKyuyoMeisaiShikyu(ByVal userContext As Data.NkyUserContextData) As Nky.Data.NkyKyuyoMeisaiShikyuData
        Return CType(Me.Invoke(userContext, "GetKyuyoMeisaiShikyu"), Nky.Data.NkyKyuyoMeisaiShikyuData)
    End Function

    Public Function GetTsukinKubunData(ByVal userContext As Data.NkyUserContextData) As Nky.Data.NkyTsukinKbnData
        Return CType(Me.Invoke(userContext, "GetTsukinKubunData"), Nky.Data.NkyTsukinKbnData)
    End Function

    ''' <summary>
    ''' Takes the same three arguments as SetCodeToValue, in the same order, and discards the Invoke
    ''' result.
    ''' </summary>
    Public Sub OutputDataRemoveSpace(ByVal userContext As UserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable, ByVal datas As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceDataTable)
        Me.Invoke(userContext, "OutputDataRemoveSpace", params, items, datas)
    End Sub

    ''' <summary>
    ''' Sends only the user context, with no further arguments, and returns nothing to the caller.
    ''' </summary>
    Public Sub UpdateMyNumberResetFlg(ByVal userContext As Data.NkyUserContextData)
        Me.Invoke(userContext, "UpdateMyNumberResetFlg")
    End Sub

End Class
