' Serves the payment slip input screen. GetData loads the initial data, SetData and
' SetPrintSettingData send entered values and print settings to the business logic, and Calc
' returns a recalculated DataSet. Each method names its target for the inherited Invoke and, where
' it returns a value, casts the reply with CType.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 納付書入力業務ロジッククラスへのGWクラス
''' </summary>
Public Class NkyNofushoInputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 画面初期表示時に行うデータの取得を行うために、業務ロジッククラスのメソッドを呼び出します。
    ''' </summary>
    ''' <returns>初期表示に必要なデータ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyNofushoResultData

        Return CType(Me.Invoke(userContext, "GetData"), NkyNofushoResultData)

    End Function

    ''' <summary>
    ''' 業務ロジッククラスに入力項目の値を設定します。
    ''' </summary>
    ''' <param name="resultData">条件</param>
    Public Sub SetData(ByVal userContext As NkyUserContextData, _
                       ByVal resultData As NkyNofushoResultData)

        Me.Invoke(userContext, "SetData", resultData)
    End Sub

    ''' <summary>
    ''' 設定した入力項目の印刷項目を設定します。
    ''' </summary>
    ''' <param name="basicInfoData">基本情報データ</param>
    Public Sub SetPrintSettingData(ByVal userContext As NkyUserContextData, _
                                   ByVal basicInfoData As NkyBasicInfoData)

        Me.Invoke(userContext, "SetPrintSettingData", basicInfoData)

    End Sub

    ''' <summary>
    ''' 納付書中表形式データの計算を行います。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="ds">入力パラメータ</param>
    ''' <returns>計算したデータ</returns>
    Public Function Calc(ByVal userContext As NkyUserContextData, ByVal ds As DataSet, ByVal fromTsuki As Integer, ByVal toTsuki As Integer) As DataSet

        ' fromTsuki and toTsuki follow ds as Integers and are not checked here, so a from month
        ' later than the to month, such as 12 and 3, is forwarded unchanged.
        Return CType(Me.Invoke(userContext, "Calc", ds, fromTsuki, toTsuki), DataSet)

    End Function

End Class
