' Requests report data for employees and for salaries, each through the inherited Invoke with a
' parameter object and a cast to its own result type.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyOfficeStationOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetReportDataEmployee(ByVal userContext As NkyUserContextData, ByVal params As NkyOfficeStationOutputParamData) As NkyOfficeStationOutputEmployeeResultData
        Return CType(Me.Invoke(userContext, "GetReportDataEmployee", params), NkyOfficeStationOutputEmployeeResultData)
    End Function

    Public Function GetReportDataSalary(ByVal userContext As Framework.Data.UserContextData, ByVal params As NkyOfficeStationOutputParamData, ByVal outputKbn As String) As NkyOfficeStationOutputSalaryResultData
        ' outputKbn is the only extra argument and is sent after params.
        Return CType(Me.Invoke(userContext, "GetReportDataSalary", params, outputKbn), NkyOfficeStationOutputSalaryResultData)
    End Function

End Class
