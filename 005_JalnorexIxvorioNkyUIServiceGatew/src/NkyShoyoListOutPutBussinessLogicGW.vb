' Forwards a Hashtable and an optional NkyShoyoListOutputCustomInfo to the inherited Invoke. It
' casts the reply to NkyShoyoListOutPutResultData.
Imports System.Web.Services
Imports System.Collections

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoListOutPutBussinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData, ByVal MyList As Hashtable, Optional ByVal nkyCommonSelectCustomInfo As NkyShoyoListOutputCustomInfo = Nothing) As NkyShoyoListOutPutResultData

        ' When the info is omitted, Nothing is still passed in its place, so Invoke gets two
        ' values after the name either way.
        Return CType(Me.Invoke(userContext, "GetData", MyList, nkyCommonSelectCustomInfo), NkyShoyoListOutPutResultData)
    End Function


End Class
