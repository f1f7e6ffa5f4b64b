' Gets the data for the main payroll ledger output from the output data-access class, using the
' user context, an applicable date string and common selection conditions. The class keeps no
' state between calls.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与台帳（本体）出力(ビジネスロジック)
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoInfoOutputBusinessLogic
    Inherits BusinessLogicBase

#Region "定数"

#End Region

#Region "列挙体"

#End Region

#Region "動的定数"

#End Region

#Region "変数"

#End Region

#Region "内部処理"

#End Region

#Region "外部処理"

    ''' <summary>
    ''' 給与台帳（本体）出力を行う。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="TekiyoYMD"></param>
    ''' <param name="commonSelectCustomInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyKyuyoInfoOutputResultData

        Dim dac As New NkyKyuyoInfoOutputResultDac

        ' The date string is passed on as given, with no parsing or format check here.
        Dim result As NkyKyuyoInfoOutputResultData = dac.SelectData(userContext, TekiyoYMD, commonSelectCustomInfo)

        ' The selected result is returned unchanged, so whatever the selection gives back, Nothing
        ' included, reaches the caller as is.
        Return result

    End Function

#End Region

End Class
