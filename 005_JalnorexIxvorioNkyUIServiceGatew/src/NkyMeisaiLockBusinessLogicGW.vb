' Gets the latest salary month and the latest bonus round, counts statements for a given month or
' round, and sends a bulk lock-flag update. Every call names a business logic method for the
' inherited Invoke. Months and rounds are passed as Integers, not strings.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Public Class NkyMeisaiLockBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 給与最終月を取得するためのメソッドを呼び出し
    ''' </summary>
    Public Function GetKyuyoLastTsuki(ByVal userContext As Framework.Data.UserContextData) As DataSet
        Return CType(Invoke(userContext, "GetKyuyoLastTsuki"), DataSet)
    End Function

    ''' <summary>
    ''' 給与明細の件数を取得するためのメソッドを呼び出す
    ''' </summary>
    Public Function GetKyuyoMeisaiCount(ByVal userContext As Framework.Data.UserContextData, ByVal tsuki As Integer) As Integer
        ' A Nothing reply casts to 0, so the caller cannot tell a missing reply from a count of
        ' zero.
        Return CType(Invoke(userContext, "GetKyuyoMeisaiCount", tsuki), Integer)
    End Function


    ''' <summary>
    ''' 賞与最終回のデータを取得するためのメソッドを呼び出し
    ''' </summary>
    Public Function GetShoyoLastKai(ByVal userContext As Framework.Data.UserContextData) As DataSet
        Return CType(Invoke(userContext, "GetShoyoLastKai"), DataSet)
    End Function

    ''' <summary>
    ''' 賞与明細の件数を取得するためのメソッドを呼び出し
    ''' </summary>
    Public Function GetShoyoMeisaiCount(ByVal userContext As Framework.Data.UserContextData, ByVal kai As Integer) As Integer
        Return CType(Invoke(userContext, "GetShoyoMeisaiCount", kai), Integer)
    End Function

    ''' <summary>
    ''' 一括処理のメソッドを呼び出し
    ''' </summary>
    Public Sub IkkatsuUpdateLockFlg(ByVal userContext As Framework.Data.UserContextData, ByVal isKyuyo As Boolean, ByVal isAllLock As Boolean, ByVal lastShikyuData As Integer)
        ' Any value Invoke returns is discarded. isKyuyo, isAllLock and lastShikyuData are sent in
        ' that order.
        Invoke(userContext, "IkkatsuUpdateLockFlg", isKyuyo, isAllLock, lastShikyuData)
    End Sub
End Class
