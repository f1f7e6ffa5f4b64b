''' <summary>
''' The reports of the report groups that the print dialog lists (table M_FwkReportList).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkReportListLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The reports of the group codes, the rows of each code in SortNo order, the codes in the
    ''' order given: a table "M_FwkReportList" (GroupCode, SortNo, ClassName, ReportName) in
    ''' ReportList. A code without rows adds none.
    ''' </summary>
    Public Function GetReportList(ByVal userContext As UserContextData, ByVal groupCodes() As String) As PrintShijiResultData
        Dim dac As New FwkSettingDac()
        Dim list As DataTable = Nothing
        For Each code As String In groupCodes
            Dim params As New DacBase.ParameterCollection
            params.Add("@GroupCode", code)
            Dim rows As DataTable = dac.SelectTable("SELECT GroupCode, SortNo, ClassName, ReportName FROM M_FwkReportList WHERE GroupCode = @GroupCode ORDER BY SortNo", _
                                                    params, "M_FwkReportList", userContext.SubSystemVersion)
            If list Is Nothing Then
                list = rows
            Else
                list.Merge(rows)
            End If
        Next
        Dim result As New PrintShijiResultData
        result.ReportList = New DataSet
        If list IsNot Nothing Then
            result.ReportList.Merge(list)
        End If
        Return result
    End Function

End Class
