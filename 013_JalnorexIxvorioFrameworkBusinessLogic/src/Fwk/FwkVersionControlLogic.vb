''' <summary>
''' Data versions set up for the subsystems (table T_FwkVersionControl).
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkVersionControlLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The data versions of a subsystem, oldest first; empty when the subsystem is not set up.
    ''' </summary>
    Public Function GetSubSystemVersionHistory(ByVal userContext As UserContextData, ByVal subSystemID As String) As VersionControlDataCollection
        Dim params As New DacBase.ParameterCollection
        params.Add("@SubSystemID", subSystemID)
        Dim table As DataTable = New FwkSettingDac().SelectTable( _
            "SELECT DataVersion, Revision, DisplayVersion FROM T_FwkVersionControl WHERE SubSystemID = @SubSystemID ORDER BY DataVersion", _
            params, "T_FwkVersionControl", userContext.SubSystemVersion)
        Dim result As New VersionControlDataCollection
        For Each row As DataRow In table.Rows
            Dim version As New VersionControlData
            version.DataVersion = NInt(row("DataVersion"))
            version.Revision = NStr(row("Revision"))
            version.DisplayVersion = NStr(row("DisplayVersion"))
            result.Add(version)
        Next
        Return result
    End Function

End Class
