' Two calculation calls that take the same inputs, a record set and a decimal amount. They differ
' only in the operation name string, and each returns a DataSet.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data

''' <summary>
''' 勤怠データ入力画面のビジネスロジックです。
''' </summary>
''' <remarks></remarks>
Public Class NkyKinshuCalcLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 入力用計算処理
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function CalcControl(ByVal userContext As Framework.Data.UserContextData, ByVal ds As NkyKinshuData, ByVal kingaku As Decimal) As DataSet
        ' ds and kingaku are sent together. The amount stays a Decimal on this side, so no
        ' rounding happens here.
        Return CType(Me.Invoke(userContext, "CalcControl", ds, kingaku), DataSet)

    End Function

    ''' <summary>
    ''' 一括計算処理
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function Calc(ByVal userContext As Framework.Data.UserContextData, ByVal ds As NkyKinshuData, ByVal kingaku As Decimal) As DataSet
        ' Same shape as CalcControl; only the name string selects the other calculation.
        Return CType(Me.Invoke(userContext, "Calc", ds, kingaku), DataSet)
    End Function


End Class
