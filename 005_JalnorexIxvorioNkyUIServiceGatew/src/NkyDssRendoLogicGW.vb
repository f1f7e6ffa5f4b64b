' Passes four integer selectors and an export file path to one operation and returns its reply as
' a string array.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Public Class NkyDssRendoLogicGW
    Inherits ServiceGatewayBase

    Public Function ExportJuminzeiTokubetsuChoshu(ByVal userContext As UserContextData, ByVal kikanKbn As Integer, ByVal noufuNen As Integer, ByVal noufuTsuki As Integer, ByVal hankiKbn As Integer, ByVal exportFilePath As String) As String()
        ' The five values reach Invoke in signature order. A Nothing reply becomes a Nothing
        ' array, not an empty one.
        Return CType(Me.Invoke(userContext, "ExportJuminzeiTokubetsuChoshu", kikanKbn, noufuNen, noufuTsuki, hankiKbn, exportFilePath), String())
    End Function

End Class
