''' <summary>
''' Fixed guide texts of the screens (table M_FwkFixGuide).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkFixGuideLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The guide of a form; a form without a row has an empty guide.
    ''' </summary>
    Public Function GetGuideData(ByVal userContext As UserContextData, ByVal formID As String) As FixGuideResultData
        Dim params As New DacBase.ParameterCollection
        params.Add("@FormID", formID)
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT FormID, GuideText FROM M_FwkFixGuide WHERE FormID = @FormID", params, "M_FwkFixGuide", userContext.SubSystemVersion)
        Dim result As New FixGuideResultData
        For Each row As DataRow In table.Rows
            result.SetGuideinfo(NStr(row("FormID")), NStr(row("GuideText")))
        Next
        Return result
    End Function

End Class
