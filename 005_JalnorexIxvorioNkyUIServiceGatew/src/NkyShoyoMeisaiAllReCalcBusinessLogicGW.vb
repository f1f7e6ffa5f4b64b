' Offers the steps of a full recalculation over the inherited Invoke. GetShikyubi and
' GetReCalcTaisho return DataSets, and AllReCalc takes a kai, a shikyubi string, a DataSet and an
' overwrite flag. A DataSet from GetReCalcTaisho fits the shainList parameter by type, though
' nothing here requires it to come from there.
Imports System
Imports System.Web.Services
Imports System.Data

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoMeisaiAllReCalcBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetShikyubi(ByVal userContextData As NkyUserContextData) As DataSet
        Return CType(Me.Invoke(userContextData, "GetShikyubi"), DataSet)
    End Function

    Public Function GetReCalcTaisho(ByVal userContextData As NkyUserContextData, ByVal kai As Integer) As DataSet
        Return CType(Me.Invoke(userContextData, "GetReCalcTaisho", kai), DataSet)
    End Function

    Public Sub AllReCalc(ByVal userContextData As NkyUserContextData, ByVal kai As Integer, ByVal shikyubi As String, ByVal shainList As DataSet, ByVal saveOverWrite As Boolean)
        ' Any reply from Invoke is dropped.
        MyBase.Invoke(userContextData, "AllReCalc", kai, shikyubi, shainList, saveOverWrite)
    End Sub

End Class
