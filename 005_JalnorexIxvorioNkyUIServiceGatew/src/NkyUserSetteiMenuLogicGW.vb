' Forwards two pairs of calls by operation name through the inherited Invoke. One pair reads and
' replaces NkyUserSetteiMenuData, and the other does the same for the operations ending in "User".
' Each DeleteInsert method accepts the same type its Get counterpart returns.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' BusinessLogicにアクセスするためのクラス
''' </summary>
''' <remarks></remarks>
Public Class NkyUserSetteiMenuLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase

    Public Function GetUserSetteiMenuData(ByVal userContext As UserContextData) As NkyUserSetteiMenuData

        Return CType(Me.Invoke(userContext, "GetUserSetteiMenuData"), NkyUserSetteiMenuData)

    End Function

    Public Sub DeleteInsertUserSetteiMenuData(ByVal userContext As UserContextData, ByVal Value As NkyUserSetteiMenuData)

        Me.Invoke(userContext, "DeleteInsertUserSetteiMenuData", Value)

    End Sub

    Public Function GetUserSetteiMenuDataUser(ByVal userContext As UserContextData) As NkyUserSetteiMenuData

        Return CType(Me.Invoke(userContext, "GetUserSetteiMenuDataUser"), NkyUserSetteiMenuData)

    End Function

    ''' <summary>
    ''' The data set is passed positionally after the operation name, so the parameter's name does
    ''' not reach the operation.
    ''' </summary>
    Public Sub DeleteInsertUserSetteiMenuDataUser(ByVal userContext As UserContextData, ByVal ds As NkyUserSetteiMenuData)

        Me.Invoke(userContext, "DeleteInsertUserSetteiMenuDataUser", ds)

    End Sub

End Class
