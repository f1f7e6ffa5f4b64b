''' <summary>
''' Gateway to FwkReportListLogic: the reports of the report groups the print dialog lists.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkReportListLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' The reports of the group codes in the order given: table "M_FwkReportList" (GroupCode,
    ''' SortNo, ClassName, ReportName) of ReportList.
    ''' </summary>
    Public Function GetReportList(ByVal userContext As UserContextData, ByVal groupCodes() As String) As PrintShijiResultData
        Return DirectCast(Me.Invoke(userContext, "GetReportList", New Object() {groupCodes}), PrintShijiResultData)
    End Function

End Class
