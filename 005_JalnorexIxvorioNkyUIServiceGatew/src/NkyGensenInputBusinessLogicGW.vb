' Gateway for read, write and calculate operations that all take the Nky user context. GetData
' returns the typed record, and SetData sends a record back. Calc sends a DataSet and returns the
' DataSet that the operation replies with.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 源泉徴収票作成 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyGensenInputBusinessLogicGW
    Inherits ServiceGatewayBase
    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyGensenInputResultData
        ' A reply of any type other than NkyGensenInputResultData makes CType throw; a Nothing
        ' reply stays Nothing.
        Return CType(Me.Invoke(userContext, "GetData"), NkyGensenInputResultData)
    End Function

    ''' <summary>
    ''' データを書き込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, resultData As NkyGensenInputResultData)
        ' Only resultData follows the operation name, and any reply from Invoke is dropped.
        Me.Invoke(userContext, "SetData", resultData)
    End Sub

    ''' <summary>
    ''' 計算
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Calc(ByVal userContext As NkyUserContextData, ByVal ds As DataSet) As DataSet
        ' Callers should use the DataSet returned here, cast with CType from the reply to the Calc
        ' operation.
        Return CType(Me.Invoke(userContext, "Calc", ds), DataSet)
    End Function

End Class
