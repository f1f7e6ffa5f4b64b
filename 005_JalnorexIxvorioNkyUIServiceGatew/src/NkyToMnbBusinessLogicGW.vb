' Forwards four calls to operations named by string through the inherited Invoke and casts each
' Object result to the declared type. NkyResetFlg and NkyRecalcFlg pass a caller-supplied
' SqlConnection and SqlTransaction straight through. Nothing here opens, commits, rolls back or
' disposes them.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient


''' <summary>
''' BusinessLogicにアクセスするためのクラス。
''' </summary>
''' <remarks></remarks>
Public Class NkyToMnbBusinessLogicGW
    Inherits Framework.UI.ServiceGateway.ServiceGatewayBase

    Public Function NkyToMnb(ByVal userContext As UserContextData, ByVal shainCode As String) As DataSet

        Return CType(Me.Invoke(userContext, "NkyToMnb", shainCode), DataSet)

    End Function

    Public Sub NkyResetFlg(ByVal userContext As UserContextData, ByVal allKomonsakiChengeFlg As Boolean, ByVal targetNaibuID() As Integer, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        Me.Invoke(userContext, "NkyResetFlg", allKomonsakiChengeFlg, targetNaibuID, con, trans)

    End Sub

    Public Sub NkyRecalcFlg(ByVal userContext As UserContextData, ByVal allKomonsakiChengeFlg As Boolean, ByVal targetNaibuID() As Integer, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        Me.Invoke(userContext, "NkyRecalcFlg", allKomonsakiChengeFlg, targetNaibuID, con, trans)

    End Sub

    ''' <summary>
    ''' A Nothing result is returned as Nothing, not as an empty dictionary.
    ''' </summary>
    Public Function GetResetFlg(userContext As UserContextData) As Dictionary(Of String, Boolean)
        Return CType(Me.Invoke(userContext, "GetResetFlg"), Dictionary(Of String, Boolean))
    End Function

End Class
