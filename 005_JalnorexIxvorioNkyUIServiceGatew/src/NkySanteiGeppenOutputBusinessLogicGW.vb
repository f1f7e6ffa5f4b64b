' Fetches three DataSets for the monthly calculation table screen, each by method name through the
' inherited Invoke. GetData takes an InitMonth, while GetBasicInfoData and GetOutputStyleData take
' no further arguments.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkySanteiGeppenOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 給与所得税控除・社会保険控除算定表一覧(月別版)画面初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As Framework.Data.UserContextData, _
                            ByVal InitMonth As String) As DataSet

        ' InitMonth stays a String and is passed unchanged, with no format check here.
        Return CType(Me.Invoke(userContext, "GetData", InitMonth), DataSet)

    End Function
    Public Function GetBasicInfoData(ByVal userContext As Framework.Data.UserContextData) As DataSet

        Return CType(Me.Invoke(userContext, "GetBasicInfoData"), DataSet)

    End Function

    Public Function GetOutputStyleData(ByVal userContext As Framework.Data.UserContextData) As DataSet

        Return CType(Me.Invoke(userContext, "GetOutputStyleData"), DataSet)

    End Function
End Class
