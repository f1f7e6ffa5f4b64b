' Gateway for one data object that is read and written. GetData and GetSanteiData pass the user
' context and operation name to Invoke and return NkyShahoInfoResultData, and SetData sends such
' an object back through the same call.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShahoInfoBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData) As NkyShahoInfoResultData
        Return Me.Invoke(userContext, "GetData")
    End Function

    ''' <summary>
    ''' The start year-month string is the only extra argument, and it is forwarded as given.
    ''' </summary>
    Public Function GetSanteiData(ByVal userContext As UserContextData, ByVal santeiKaishiYm As String) As NkyShahoInfoResultData
        Return Me.Invoke(userContext, "GetSanteiData", santeiKaishiYm)
    End Function

    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyShahoInfoResultData)
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

End Class
